Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Diseños de la rejilla C1 de una ficha (028), abiertos como los abre el menú de la rejilla de la ficha.
''' </summary>
Public Class HerramientaDiseñosGridTests

    ''' <summary>
    ''' Finds the button anywhere under the form, since Find searches all children, and clicks it.
    ''' It then calls Entorno.Esperar(100), so every caller checks grid or database state only after
    ''' that pause. The (0) index throws if no control has that name.
    ''' </summary>
    Private Shared Sub Pulsar(ByVal f As Form, ByVal nombre As String)
        CType(f.Controls.Find(nombre, True)(0), Button).PerformClick()
        Entorno.Esperar(100)
    End Sub

    <Fact>
    Public Sub GuardarRenombrarPredefinirAplicarYEliminarUnDiseño()
        Entorno.Preparar()
        Entorno.Responder(DialogResult.Yes)
        ' Saved layouts of this form name are deleted first, so the later Rows(0) reads and the
        ' RowCount of 1 see only the layout this test saves.
        Datos.EjecutarSQL("DELETE FROM ConDiseño WHERE NombreFormulario = 'PruDiseño_F_General'")
        Dim dt As New DataTable
        dt.Columns.Add("Descripcion") : dt.Columns.Add("Importe", GetType(Double))
        dt.Rows.Add("Consulta", 30.0)
        ' A bare Form hosting a filled C1TrueDBGrid takes the part of the record form; the layout
        ' tool gets that grid, and the Using disposes both at the end.
        Using ficha As New Form, rejilla As New C1.Win.C1TrueDBGrid.C1TrueDBGrid With {.Dock = DockStyle.Fill}
            ficha.Controls.Add(rejilla)
            ficha.Show()
            rejilla.DataSource = dt
            ' Importe is hidden before the layout is saved, so the stored layout records it
            ' hidden; the load step later proves this by showing it and expecting it hidden again.
            rejilla.Splits(0).DisplayColumns("Importe").Visible = False
            ' The second argument comes back as NombreFormulario, the third as NombreCaso and the
            ' last as idCfgUsuario, which is what the SELECT after Aceptar checks.
            Using f As New PREHerramientaControldiseñosGrid.frmHerramientaDiseños(rejilla, "PruDiseño_F_General", "prudiseñolin", 1)
                f.Show()
                Entorno.Esperar()
                Dim nombre = CType(f.Controls.Find("txtNombreDiseño", True)(0), CLPTextBox.TextBoxEx)
                Dim lista = CType(f.Controls.Find("TDBGXml", True)(0), C1.Win.C1TrueDBGrid.C1TrueDBGrid)

                Pulsar(f, "TBtnNuevo")
                nombre.Text = "Sin importe"
                Pulsar(f, "btnAceptar")
                Dim fila = Datos.EjecutarSelect("SELECT NombreDiseño, NombreCaso, Diseño, Predefinida FROM ConDiseño WHERE NombreFormulario = 'PruDiseño_F_General' AND idCfgUsuario = 1").Rows(0)
                Assert.Equal("Sin importe", fila(0))
                Assert.Equal("prudiseñolin", fila(1))
                ' The Diseño column holds bytes; the test only checks that its last byte is the
                ' character '>'.
                Dim diseño = CType(fila(2), Byte())
                Assert.Equal(CByte(AscW(">"c)), diseño(diseño.Length - 1))
                Assert.Equal(1, lista.RowCount)

                Pulsar(f, "TBtnEditar")
                nombre.Text = "Solo descripción"
                CType(f.Controls.Find("chkPredefinida", True)(0), CLPCheckBox.CheckBoxEx).Checked = True
                Pulsar(f, "btnAceptar")
                ' This query filters only by form name, so Rows(0) is the renamed layout only
                ' because the DELETE at the start left this form with a single layout.
                fila = Datos.EjecutarSelect("SELECT NombreDiseño, Predefinida FROM ConDiseño WHERE NombreFormulario = 'PruDiseño_F_General'").Rows(0)
                Assert.Equal("Solo descripción", fila(0))
                Assert.True(CBool(fila(1)))

                ' Importe is shown and the stored layout is loaded; it must come back hidden and
                ' Descripcion visible, as they were when the layout was saved.
                rejilla.Splits(0).DisplayColumns("Importe").Visible = True
                Pulsar(f, "TBtnCargarDiseño")
                Assert.False(rejilla.Splits(0).DisplayColumns("Importe").Visible)
                Assert.True(rejilla.Splits(0).DisplayColumns("Descripcion").Visible)

                Pulsar(f, "TBtnEliminar")
                Assert.Equal(0, Datos.EjecutarSelect("SELECT * FROM ConDiseño WHERE NombreFormulario = 'PruDiseño_F_General'").Rows.Count)
                Assert.Equal(0, lista.RowCount)
            End Using
        End Using
    End Sub

    ' Nuevo y Cancelar no dejan fila vacía; al editar el diseño predefinido, volver a marcarlo no avisa; Eliminar
    ' borra el diseño de la lista.
    <Fact>
    Public Sub CancelarUnNuevoYRemarcarElPredefinidoActuanSobreElDiseñoListado()
        Entorno.Preparar()
        Entorno.Responder(DialogResult.Yes)
        Entorno.Mensajes.Clear()
        ' Rows with a null name are also deleted, because the check after New and Cancel counts
        ' such rows across all forms.
        Datos.EjecutarSQL("DELETE FROM ConDiseño WHERE NombreFormulario = 'PruDiseño_F_General' OR NombreDiseño IS NULL")
        Dim dt As New DataTable
        dt.Columns.Add("Descripcion")
        dt.Rows.Add("Consulta")
        Using ficha As New Form, rejilla As New C1.Win.C1TrueDBGrid.C1TrueDBGrid With {.Dock = DockStyle.Fill}
            ficha.Controls.Add(rejilla)
            ficha.Show()
            rejilla.DataSource = dt
            Using f As New PREHerramientaControldiseñosGrid.frmHerramientaDiseños(rejilla, "PruDiseño_F_General", "prudiseñolin", 1)
                f.Show()
                Entorno.Esperar()
                Dim predefinida = CType(f.Controls.Find("chkPredefinida", True)(0), CLPCheckBox.CheckBoxEx)
                Pulsar(f, "TBtnNuevo")
                CType(f.Controls.Find("txtNombreDiseño", True)(0), CLPTextBox.TextBoxEx).Text = "Predefinido"
                predefinida.Checked = True
                Pulsar(f, "btnAceptar")

                ' Mensajes was cleared at the start, so unchecking and rechecking Predefinida on
                ' the layout already stored as default fails the test if it raises any message;
                ' Cancel then leaves the edit.
                Pulsar(f, "TBtnEditar")
                predefinida.Checked = False
                predefinida.Checked = True
                Assert.Empty(Entorno.Mensajes)
                Pulsar(f, "btnCancelar")

                Pulsar(f, "TBtnNuevo")
                Pulsar(f, "btnCancelar")
                ' Cancel right after New must not leave a row without a name in ConDiseño.
                Assert.Equal(0, Datos.EjecutarSelect("SELECT * FROM ConDiseño WHERE NombreDiseño IS NULL").Rows.Count)
                Pulsar(f, "TBtnEliminar")
                Assert.Equal(0, Datos.EjecutarSelect("SELECT * FROM ConDiseño WHERE NombreFormulario = 'PruDiseño_F_General'").Rows.Count)
            End Using
        End Using
    End Sub

End Class
