Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' La lista de valores (FormTablaTipo) que abre el menú de un combo de ficha mantiene su tabla Tip*.
''' </summary>
Public Class FormTablaTipoTests

    Private Shared Sub Lanzar(ByVal c As Control, ByVal metodo As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ' La rejilla de Windows Forms que muestra la vista de un GridControl.
    Private Shared Function Rejilla(ByVal c As Control) As DataGridView
        If TypeOf c Is DataGridView Then Return CType(c, DataGridView)
        Return c.Controls.Cast(Of Control).Select(Function(h) Rejilla(h)).FirstOrDefault(Function(d) d IsNot Nothing)
    End Function

    ' El usuario hace clic en una celda.
    Private Shared Sub Clic(ByVal dgv As DataGridView, ByVal fila As Integer, ByVal columna As Integer)
        Dim r = dgv.GetCellDisplayRectangle(columna, fila, False)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)
        Lanzar(dgv, "OnMouseDown", e)
        Lanzar(dgv, "OnMouseUp", e)
        Entorno.Esperar(100)
    End Sub

    ' Hace clic en una celda, escribe el texto y pasa a la primera fila (la fila editada se valida).
    Private Shared Sub Escribir(ByVal dgv As DataGridView, ByVal fila As Integer, ByVal columna As Integer, ByVal texto As String)
        Clic(dgv, fila, columna)
        dgv.BeginEdit(True)
        dgv.EditingControl.Text = texto
        dgv.EndEdit()
        Clic(dgv, 0, columna)
    End Sub

    <Fact>
    Public Sub AltaCambioYBajaDeUnaFilaDeTipSexo()
        Entorno.Preparar()
        Entorno.Mensajes.Clear()
        Entorno.Responder(DialogResult.Yes)
        ' Como el menú del combo de una ficha (CMCombo, Nuevo): la lista de su entidad.
        Using f As New PREFormTablaTipo.FormTablaTipo("tipsexo", 800, 600, 0)
            f.Show()
            Entorno.Esperar()
            Assert.Equal("Tabla : Sexo", f.Text)
            Dim dgv = Rejilla(f.Controls.Find("GCDatosTablaSel", True)(0))

            ' Alta: flecha abajo en la última fila da una fila nueva con el siguiente id.
            Clic(dgv, 3, 1)
            Lanzar(dgv, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Assert.Equal("4", dgv.Rows(4).Cells(0).FormattedValue)
            Assert.Equal(1, dgv.CurrentCell.ColumnIndex)
            Escribir(dgv, 4, 1, "Indeterminado")
            Assert.Equal("Indeterminado", Leer("SELECT DesTipSexo FROM TipSexo WHERE idTipSexo = 4").Rows(0)(0))

            Escribir(dgv, 4, 1, "Otro")
            Assert.Equal("Otro", Leer("SELECT DesTipSexo FROM TipSexo WHERE idTipSexo = 4").Rows(0)(0))

            Clic(dgv, 4, 1)
            CType(f.Controls.Find("TBtnEliminar", True)(0), Button).PerformClick()
            Assert.Equal(0, Leer("SELECT * FROM TipSexo WHERE idTipSexo = 4").Rows.Count)
            Assert.Equal(4, dgv.RowCount)
            Assert.Empty(Entorno.Mensajes.Where(Function(m) Not m.StartsWith("Eliminar")))
        End Using
    End Sub

    <Fact>
    Public Sub AltaConUnCampoVacioAvisaYGuardaElValorPorDefecto()
        Entorno.Preparar()
        Entorno.Mensajes.Clear()
        Entorno.Responder(DialogResult.OK)
        Using f As New PREFormTablaTipo.FormTablaTipo("tipsexo", 800, 600, 0)
            f.Show()
            Entorno.Esperar()
            Dim dgv = Rejilla(f.Controls.Find("GCDatosTablaSel", True)(0))
            Clic(dgv, 3, 1)
            Lanzar(dgv, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Clic(dgv, 0, 1)
            Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("ERROR: No puede haber valores nulos") AndAlso m.Contains("DesTipSexo"))
            Assert.Equal("?", Leer("SELECT DesTipSexo FROM TipSexo WHERE idTipSexo = 4").Rows(0)(0))
        End Using
        Leer("DELETE FROM TipSexo WHERE idTipSexo = 4")
    End Sub

    ' Una lista con columnas varchar y decimal: cambiar el texto guarda la fila con su precio (antes esas
    ' columnas no daban valor, el UPDATE fallaba y no se guardaba nada).
    <Fact>
    Public Sub CambioEnUnaTablaConVarcharYDecimal()
        Entorno.Preparar()
        Entorno.Mensajes.Clear()
        Entorno.Responder(DialogResult.OK)
        For Each orden In {"IF OBJECT_ID('TipPrueba') IS NOT NULL DROP TABLE TipPrueba",
                           "CREATE TABLE TipPrueba (idTipPrueba int NOT NULL PRIMARY KEY, DesTipPrueba varchar(50) NULL, Precio decimal(10,2) NULL)",
                           "INSERT INTO TipPrueba VALUES (0, 'Uno', 1.5), (1, 'Dos', 2.25)",
                           "EXEC sp_addextendedproperty N'MS_Description', N'Prueba', N'SCHEMA', N'dbo', N'TABLE', N'TipPrueba'"}
            Datos.EjecutarSQL(orden)
        Next
        Using f As New PREFormTablaTipo.FormTablaTipo("tipprueba", 800, 600, 0)
            f.Show()
            Entorno.Esperar()
            Dim dgv = Rejilla(f.Controls.Find("GCDatosTablaSel", True)(0))
            Escribir(dgv, 1, 1, "Otro")
            Assert.Empty(Entorno.Mensajes)
            Assert.Equal("Otro|2,25", String.Join("|", Leer("SELECT DesTipPrueba, Precio FROM TipPrueba WHERE idTipPrueba = 1").Rows(0).ItemArray))
        End Using
    End Sub

    ' Una lista con una columna nvarchar(max) (precisión -1): cambiar el texto lo guarda entero, sin aviso de
    ' longitud (antes todo valor pasaba por largo, cortarlo a -1 caracteres fallaba y la fila no se guardaba).
    <Fact>
    Public Sub CambioEnUnaTablaConNvarcharMax()
        Entorno.Preparar()
        Entorno.Mensajes.Clear()
        Entorno.Responder(DialogResult.OK)
        For Each orden In {"IF OBJECT_ID('TipPrueba') IS NOT NULL DROP TABLE TipPrueba",
                           "CREATE TABLE TipPrueba (idTipPrueba int NOT NULL PRIMARY KEY, DesTipPrueba nvarchar(max) NULL)",
                           "INSERT INTO TipPrueba VALUES (0, N''), (1, N'Nota breve')",
                           "EXEC sp_addextendedproperty N'MS_Description', N'Prueba', N'SCHEMA', N'dbo', N'TABLE', N'TipPrueba'"}
            Datos.EjecutarSQL(orden)
        Next
        Using f As New PREFormTablaTipo.FormTablaTipo("tipprueba", 800, 600, 0)
            f.Show()
            Entorno.Esperar()
            Dim dgv = Rejilla(f.Controls.Find("GCDatosTablaSel", True)(0))
            Escribir(dgv, 1, 1, "Nota larga")
            Assert.Empty(Entorno.Mensajes)
            Assert.Equal("Nota larga", Leer("SELECT DesTipPrueba FROM TipPrueba WHERE idTipPrueba = 1").Rows(0)(0))
        End Using
    End Sub

End Class
