Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Los contadores (009 CfgContador_F_General sobre FormFicha) desde su tabla del menú (opCfgContador_T_General,
''' tipo de ficha 1, NORMAL): el frmTabla genérico que crea MenuMDI, su Nuevo (MDI) y su doble clic.
''' </summary>
Public Class CfgContadorTests

    ' Asigna la tabla con la búsqueda de la pestaña (PBuscar_cfgcampo) eligiendo la fila del idCfgCampo dado.
    Private Shared Sub BuscarTabla(ByVal f As Form, ByVal idCfgCampo As Integer)
        Entorno.Cuando(Function(x) x.GetType.Name = "FRMBuscar",
                       Sub(x)
                           Dim grid = CType(Campo(x, "TDBGBuscar"), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                           grid.Row = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).ToList.FindIndex(Function(r) CInt(r(0)) = idCfgCampo)
                           GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
                       End Sub)
        Pulsar(f, "BtnBuscarCfgCampo_CfgContCampo")
    End Sub

    ' Un contador nuevo se graba y la tabla lo lista; su tabla predefinida se asigna (quitando la de otro
    ' contador, que Cancelar devuelve) y se quita; abierto con doble clic se cambia y se guarda.
    <Fact>
    Public Sub ContadorNuevoConSuTablaPredefinidaYModificado()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        Datos.EjecutarSQL("UPDATE CfgContCampo SET Predefinido = 1 WHERE idCfgContCampo = 1")
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim tabla = AbrirTabla(mdi, "CfgContador_T_General", 521, "NORMAL")
            Assert.Contains(1, Filas(tabla))
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla)
            Dim id As Integer = f.idTabla
            Assert.Equal("PRECfgContador.CfgContador_F_General", f.GetType.FullName)
            Assert.Equal(id.ToString, Campo(f, "text_0").Text)
            Assert.Equal("cfgcontcampo", f.tablaRel)

            ' Tabla Facturas de venta (412), que ya tiene el contador 1 como predefinido: al marcarlo se pregunta
            ' y se le quita; Cancelar lo devuelve.
            Pulsar(f, "TBtnNuevo")
            BuscarTabla(f, 412)
            Assert.Equal("412", Campo(f, "txtcfgcontcampo_2").Text)
            Assert.Equal("Facturas de venta", Campo(f, "txtcfgcontcampo_3").Text)
            CType(Campo(f, "txtcfgcontcampo_4"), CheckBox).Checked = True
            Assert.Single(Entorno.Mensajes, Function(m) m.StartsWith("Contador Predefinido: La tabla Facturas de venta"))
            Assert.False(CBool(Leer("SELECT Predefinido FROM CfgContCampo WHERE idCfgContCampo = 1").Rows(0)(0)))
            Pulsar(f, "btnCancelar")
            Assert.True(CBool(Leer("SELECT Predefinido FROM CfgContCampo WHERE idCfgContCampo = 1").Rows(0)(0)))
            Assert.Equal(0, Leer("SELECT * FROM CfgContCampo WHERE idCfgContador = " & id).Rows.Count)

            ' Otra vez, aceptando: queda como predefinido de la tabla.
            Pulsar(f, "TBtnNuevo")
            BuscarTabla(f, 412)
            CType(Campo(f, "txtcfgcontcampo_4"), CheckBox).Checked = True
            Pulsar(f, "btnAceptar")
            Dim rel = Leer("SELECT idCfgCampo, NombreTabla, Predefinido FROM CfgContCampo WHERE idCfgContador = " & id)
            Assert.Equal("412|Facturas de venta|True", String.Join("|", rel.Rows(0).ItemArray))
            Assert.False(CBool(Leer("SELECT Predefinido FROM CfgContCampo WHERE idCfgContCampo = 1").Rows(0)(0)))

            ' Cabecera y Aceptar: se graba, la ficha se cierra y la tabla lo lista.
            Campo(f, "text_1").Text = "Albaranes"
            Campo(f, "text_2").Text = "AL"
            Campo(f, "text_4").Text = "5"
            Campo(f, "text_5").Text = "100"
            CType(Campo(f, "text_6"), CheckBox).Checked = True
            CType(Campo(f, "text_7"), ComboBox).SelectedValue = 3
            Pulsar(f, "TBtnAceptar")
            Assert.True(f.IsDisposed)
            Dim fila = Leer("SELECT Descripcion, Prefijo, Longitud, Inicio, Activo, idTipContador FROM CfgContador WHERE idCfgContador = " & id).Rows(0)
            Assert.Equal("Albaranes|AL|5|100|True|3", String.Join("|", fila.ItemArray))
            Assert.Contains(id, Filas(tabla))

            ' Doble clic: se quita la tabla, se cambia la descripción, Guardar y Cerrar no lo borra.
            f = AbrirFicha(Of PREFormFicha.FormFicha)(tabla, id)
            Assert.Equal("Albaranes", Campo(f, "text_1").Text)
            Assert.Equal("Albarán", Campo(f, "text_7").Text)
            Pulsar(f, "TBtnEliminar")
            Assert.Equal(0, Leer("SELECT * FROM CfgContCampo WHERE idCfgContador = " & id).Rows.Count)
            Campo(f, "text_1").Text = "Albaranes de entrega"
            Pulsar(f, "TBtnGuardar")
            Pulsar(f, "TBtnCerrar")
            Assert.True(f.IsDisposed)
            Assert.Equal("Albaranes de entrega", Leer("SELECT Descripcion FROM CfgContador WHERE idCfgContador = " & id).Rows(0)(0))
            Datos.EjecutarSQL("UPDATE CfgContCampo SET Predefinido = 1 WHERE idCfgContCampo = 1")
            Datos.EjecutarSQL("DELETE FROM CfgContador WHERE idCfgContador = " & id)
            Assert.Empty(Entorno.Mensajes.Where(Function(m) Not m.StartsWith("Contador Predefinido") AndAlso Not m.StartsWith("Eliminar relación")))
        End Using
    End Sub

    ' Desde la ficha: "Configurar Lista" del menú del combo de tipo abre la lista de TipContador y, al
    ' cerrarla, el combo se recarga con lo que se añadió.
    <Fact>
    Public Sub ConfigurarListaDelComboRecargaLosTipos()
        Entorno.Responder(DialogResult.Yes)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim f = AbrirFicha(Of PREFormFicha.FormFicha)(AbrirTabla(mdi, "CfgContador_T_General", 521, "NORMAL"), 1)
            Dim combo = CType(Campo(f, "text_7"), ComboBox)
            Dim titulo As String = Nothing
            Entorno.Cuando(Function(x) TypeOf x Is PREFormTablaTipo.FormTablaTipo,
                           Sub(x)
                               titulo = x.Text
                               Datos.EjecutarSQL("INSERT INTO TipContador (idTipContador, DesTipContador) VALUES (99, 'Presupuesto')")
                               CType(Campo(x, "TBtnCerrar"), Button).PerformClick()
                           End Sub)
            ' Como el clic derecho en el combo (Mono da el control de origen con SetSourceControl).
            GetType(ContextMenuStrip).GetMethod("SetSourceControl", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(combo.ContextMenuStrip, {combo})
            GetType(ToolStrip).GetMethod("OnItemClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(combo.ContextMenuStrip, {New ToolStripItemClickedEventArgs(combo.ContextMenuStrip.Items("NuevoMenuItem"))})
            Datos.EjecutarSQL("DELETE FROM TipContador WHERE idTipContador = 99")
            Assert.Equal("Tabla : Tipos de contador", titulo)
            Assert.Contains("Presupuesto", CType(combo.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r(1).ToString))
            f.Close()
        End Using
    End Sub

End Class
