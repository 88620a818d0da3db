Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Avisos del registro abierto en una ficha: alta con frmAviso y gestión (cambiar, borrar) con
''' frmGestionAviso, desde el botón Avisos de la ficha.
''' </summary>
Public Class FormAvisoTests

    ''' <summary>
    ''' Looks up a control by name anywhere in the form's control tree, because searchAllChildren is
    ''' True, and casts it to T. Only the first match is used, so an unknown name throws
    ''' IndexOutOfRangeException and a control of another type throws InvalidCastException.
    ''' </summary>
    Private Shared Function Control(Of T As Control)(ByVal f As Form, ByVal nombre As String) As T
        Return CType(f.Controls.Find(nombre, True)(0), T)
    End Function

    ' Abre el menú del botón Avisos y pulsa la opción, como el clic del usuario (en Mono, PerformClick de
    ' una opción no llega a ItemClicked del menú).
    Private Shared Sub Menu(ByVal f As Form, ByVal opcion As String)
        FormFichaTests.Pulsar(f, "TBtnAvisos")
        ' The options are not on the form itself but in the button's ContextMenuStrip, so the menu
        ' is read from TBtnAvisos after the button has been pressed.
        Dim menuAvisos = Control(Of Button)(f, "TBtnAvisos").ContextMenuStrip
        ' OnItemClicked is protected on ToolStrip, so it is found by reflection with NonPublic and
        ' Instance and invoked on the menu. The item is looked up by its name in Items, which
        ' raises ItemClicked the way a real click does.
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(menuAvisos, {New ToolStripItemClickedEventArgs(menuAvisos.Items(opcion))})
        Entorno.Esperar()
        ' Closing the menu after the wait keeps it from staying open when Menu is called again
        ' later in the same test.
        menuAvisos.Close()
    End Sub

    <Fact>
    Public Sub AltaCambioYBajaDeUnAvisoDeLaFicha()
        Dim seguridad = FormFichaTests.Preparar()
        Entorno.Responder(DialogResult.Yes)
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim f = FormFichaTests.Abrir(mdi, seguridad, 0)
            ' Every query in the test reuses this WHERE tail, scoped to the opened record's
            ' idTabla and field 99001. The DELETE removes rows left by earlier runs, so the
            ' row-count assertions start from zero.
            Dim donde = " FROM Aviso WHERE idTabla = " & f.idTabla & " AND idCfgCampo = 99001"
            Leer("DELETE" & donde)

            ' The handler is registered before Menu opens the dialog, so it can fill and accept
            ' the dialog once it appears. Type 3 is set by SelectedValue, and the later check
            ' expects the management dialog to display it as "Urgente".
            Entorno.Cuando(Function(x) TypeOf x Is PREFormAviso.frmAviso,
                           Sub(x)
                               Control(Of TextBox)(x, "txtAviso").Text = "Llamar al cliente"
                               Control(Of ComboBox)(x, "cmbTipoAviso").SelectedValue = 3
                               Control(Of Button)(x, "btnAceptar").PerformClick()
                           End Sub)
            Menu(f, "NuevoTStripMItem")
            Dim aviso = Leer("SELECT DesAviso, idTipAviso, FecInicio, FecFin" & donde)
            Assert.Equal(1, aviso.Rows.Count)
            Assert.Equal("Llamar al cliente", aviso.Rows(0)("DesAviso"))
            Assert.Equal(3, CInt(aviso.Rows(0)("idTipAviso")))
            ' FecInicio is compared by its date part only, so a stored time of day does not fail
            ' the check. FecFin must be NULL because no end date was set.
            Assert.Equal(Date.Today, CDate(aviso.Rows(0)("FecInicio")).Date)
            Assert.True(IsDBNull(aviso.Rows(0)("FecFin")))

            Dim tipoMostrado As String = ""
            Entorno.Cuando(Function(x) TypeOf x Is PREFormAviso.frmGestionAviso,
                           Sub(x)
                               tipoMostrado = Control(Of ComboBox)(x, "cmbTipoAviso").Text
                               ' The order matters: edit, save, check the database, then delete.
                               ' TBtnEliminar acts on the notice that was just saved, and the
                               ' SELECT runs only after Entorno.Esperar.
                               Control(Of Button)(x, "TBtnEditar").PerformClick()
                               Control(Of TextBox)(x, "txtAviso").Text = "Llamado"
                               Control(Of Button)(x, "btnAceptar").PerformClick()
                               Entorno.Esperar()
                               Assert.Equal("Llamado", Leer("SELECT DesAviso" & donde).Rows(0)(0))
                               Control(Of Button)(x, "TBtnEliminar").PerformClick()
                               Control(Of Button)(x, "TBtnCerrar").PerformClick()
                           End Sub)
            Menu(f, "GestionTStripMItem")
            ' tipoMostrado is written inside the handler and checked here, after the dialog has
            ' closed.
            Assert.Equal("Urgente", tipoMostrado)
            Assert.Equal(0, Leer("SELECT *" & donde).Rows.Count)
            f.Close()
        End Using
    End Sub

    ' Con el formato regional de mes primero (en-US), el alta y el cambio guardan los días elegidos.
    <Fact>
    Public Sub AvisoConFechasEnFormatoDeMesPrimero()
        Dim seguridad = FormFichaTests.Preparar()
        Entorno.Responder(DialogResult.Yes)
        ' The culture is saved so that the Finally block restores it even when an assertion inside
        ' Try fails, keeping en-US from leaking into other tests.
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        Using mdi As New Form With {.IsMdiContainer = True, .Width = 1000, .Height = 800}
            mdi.Show()
            Dim f = FormFichaTests.Abrir(mdi, seguridad, 0)
            Dim donde = " FROM Aviso WHERE idTabla = " & f.idTabla & " AND idCfgCampo = 99001"
            Leer("DELETE" & donde)
            Dim aviso As DataTable
            Try
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                Entorno.Cuando(Function(x) TypeOf x Is PREFormAviso.frmAviso,
                               Sub(x)
                                   Control(Of TextBox)(x, "txtAviso").Text = "Revisión"
                                   ' July 5 and 20 expose a day/month swap: read the other way
                                   ' round, 5 would become May 7 and 20 is not a valid month.
                                   Control(Of DateTimePicker)(x, "dtFechIni").Value = New Date(2017, 7, 5)
                                   Control(Of DateTimePicker)(x, "dtFechFin").Value = New Date(2017, 7, 20)
                                   ' Checked is set so the end date is stored, unlike the first
                                   ' test, where FecFin stays NULL.
                                   Control(Of DateTimePicker)(x, "dtFechFin").Checked = True
                                   ' Tras la acción, para que una caja de error que salga se conteste.
                                   x.BeginInvoke(New Action(Sub() Control(Of Button)(x, "btnAceptar").PerformClick()))
                               End Sub)
                Menu(f, "NuevoTStripMItem")
                aviso = Leer("SELECT FecInicio, FecFin" & donde)
                Assert.Equal({New Date(2017, 7, 5), New Date(2017, 7, 20)}, {CDate(aviso.Rows(0)(0)), CDate(aviso.Rows(0)(1))})

                Entorno.Cuando(Function(x) TypeOf x Is PREFormAviso.frmGestionAviso,
                               Sub(x)
                                   Control(Of Button)(x, "TBtnEditar").PerformClick()
                                   Control(Of TextBox)(x, "txtAviso").Text = "Revisado"
                                   ' Accept and close are queued with BeginInvoke for the same
                                   ' reason as in the new-notice dialog, so they run after the
                                   ' handler returns.
                                   x.BeginInvoke(New Action(Sub()
                                                                Control(Of Button)(x, "btnAceptar").PerformClick()
                                                                Control(Of Button)(x, "TBtnCerrar").PerformClick()
                                                            End Sub))
                               End Sub)
                Menu(f, "GestionTStripMItem")
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = cultura
            End Try
            ' These checks run after the culture is restored. They confirm the edit changed only
            ' the text and kept both dates, and the final DELETE leaves no row behind.
            aviso = Leer("SELECT DesAviso, FecInicio, FecFin" & donde)
            Assert.Equal("Revisado", aviso.Rows(0)(0))
            Assert.Equal({New Date(2017, 7, 5), New Date(2017, 7, 20)}, {CDate(aviso.Rows(0)(1)), CDate(aviso.Rows(0)(2))})
            Leer("DELETE" & donde)
            f.Close()
        End Using
    End Sub

End Class
