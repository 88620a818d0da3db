Imports ComponentFactory.Krypton.Toolkit

Partial Public Class HistoriaClinica_F_General

    ''' <summary>
    ''' Ventana de búsqueda de la entidad del botón, sobre la cabecera o sobre la pestaña en que está el botón.
    ''' </summary>
    Public Sub LanzarVentanaBusqueda(ByVal nombretabla As String, ByVal boton As KryptonButton)
        Try
            casoBusqueda = nombretabla
            Dim formBuscar As PREHerramientaBuscar.FRMBuscar
            If TypeOf boton.Parent Is SplitterPanel Then
                formBuscar = New PREHerramientaBuscar.FRMBuscar(nombretabla, SplitContainer2, tablaRel, dtSeguridadUsuarioFicha, idUsuario, True, 0, Nothing)
            ElseIf TypeOf boton.Parent Is Janus.Windows.UI.Tab.UITabPage Then
                formBuscar = New PREHerramientaBuscar.FRMBuscar(nombretabla, JTab, tablaRel, dtSeguridadUsuarioFicha, idUsuario, 0, Nothing)
            Else
                formBuscar = Nothing
            End If
            NegGeneral.AbrirVentana(formBuscar, Me, Global.NEGGeneral.General.tipoFormulario.busqueda)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LanzarVentanaBusqueda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Recarga el combo con todas las filas de la lista de valores (id&lt;tabla&gt;, des&lt;tabla&gt;).
    ''' </summary>
    Private Sub CargarCombo(ByVal tabla As String, ByVal idCampo As String, ByVal desCampo As String, Optional ByVal id As Integer = 0, Optional ByVal combo As CLPComboBox.ComboBoxEx = Nothing, Optional ByVal tipConsulta As Integer = 0, Optional ByVal tipAcceso As Integer = 0)
        NegFicha.CargarCombo(tabla, idCampo, desCampo, id, combo, tipConsulta, tipAcceso)
    End Sub

    ''' <summary>
    ''' Comprueba el tratamiento ya grabado: las unidades del envase y la cantidad de cada toma marcada deben ser
    ''' números mayores que 0. Las casillas que no lo son se listan en frmCamposVacios y el tratamiento vuelve a
    ''' edición (False).
    ''' </summary>
    Private Function ComprobarTratamientoFarmacologico() As Boolean
        Dim dtCampos As New DataTable
        dtCampos.Columns.Add("Casilla")
        Dim tomas As New List(Of Tuple(Of CheckBox, TextBox, String)) From {
            Tuple.Create(CType(Nothing, CheckBox), CType(txthistratamientofarmacologico_8, TextBox), "Unidades"),
            Tuple.Create(CType(chkhistratamientofarmacologico_9, CheckBox), CType(txthistratamientofarmacologico_10, TextBox), "Cantidad desayuno"),
            Tuple.Create(CType(chkhistratamientofarmacologico_11, CheckBox), CType(txthistratamientofarmacologico_12, TextBox), "Cantidad comida"),
            Tuple.Create(CType(chkhistratamientofarmacologico_13, CheckBox), CType(txthistratamientofarmacologico_14, TextBox), "Cantidad merienda"),
            Tuple.Create(CType(chkhistratamientofarmacologico_15, CheckBox), CType(txthistratamientofarmacologico_16, TextBox), "Cantidad cena"),
            Tuple.Create(CType(chkhistratamientofarmacologico_17, CheckBox), CType(txthistratamientofarmacologico_18, TextBox), "Cantidad al acostarse")}
        Try
            For Each toma In tomas
                If (toma.Item1 Is Nothing OrElse toma.Item1.Checked) AndAlso Not (IsNumeric(toma.Item2.Text) AndAlso CDbl(toma.Item2.Text) > 0) Then
                    dtCampos.Rows.Add(toma.Item3 & ": " & toma.Item2.Text)
                End If
            Next
            If dtCampos.Rows.Count > 0 Then
                Dim campos As New frmCamposVacios(dtCampos)
                campos.ShowDialog(Me)
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ComprobarTratamientoFarmacologico", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Gráfica de tensión: abre en Excel el libro GraficaTension.xls de la carpeta del informe.
    ''' </summary>
    Private Sub AbrirExcelGraficaTension()
        Try
            Dim ruta As String = rutaRPT & "GraficaTension.xls"
            If Microsoft.VisualBasic.Left(rutaRPT, 2) <> "\\" Then ruta = My.Application.Info.DirectoryPath & ruta
            oExcel = CreateObject("Excel.Application")
            objLibroExcel = oExcel.Workbooks.Open(ruta)
            oExcel.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "AbrirExcelGraficaTension", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub HistoriaClinica_F_General_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TBtnAvisos.ContextMenuStrip = CMAviso
    End Sub

    Private Sub TBtnAceptar_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        If Me.validarDatosCabecera Then
            Me.Close()
        End If
    End Sub

    Private Sub TBtnCerrar_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

End Class
