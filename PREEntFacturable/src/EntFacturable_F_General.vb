' Lo que hace la ficha de la entidad facturable además de la ficha genérica (FormFicha): las búsquedas de sus
' pestañas (paciente, concepto facturable, condición de pago) con FRMBuscar, que rellena las cajas de la pestaña por
' su CbBuscarEntidad/CbBuscarPosicion; el fichero de un documento; y "Configurar Lista" de sus combos.
Partial Public Class EntFacturable_F_General

    Public Sub New()
        MyBase.New()
        NGGeneral = New NEGGeneral.General
        NGSQL = New NEGFichas.General
        InitializeComponent()
    End Sub

    Private Sub TBtnAceptar_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        If Me.validarDatosCabecera Then
            Me.Close()
        End If
    End Sub

    Private Sub TBtnCerrar_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' La búsqueda de la tabla nombretabla se abre sobre el panel de la cabecera o sobre las pestañas, según dónde
    ''' esté el botón, y rellena sus cajas al elegir una fila.
    ''' </summary>
    Public Sub LanzarVentanaBusqueda(ByVal nombretabla As String, ByVal boton As ComponentFactory.Krypton.Toolkit.KryptonButton)
        Try
            casoBusqueda = nombretabla
            Dim fbuscar As PREHerramientaBuscar.FRMBuscar
            If TypeOf boton.Parent Is SplitterPanel Then
                fbuscar = New PREHerramientaBuscar.FRMBuscar(nombretabla, Me.SplitContainer2, tablaRel, dtSeguridadUsuarioFicha, CInt(idUsuario), True, 0, Nothing)
            Else
                ' Los pacientes con el nombre (1), el documento (2, la tarjeta) y los apellidos (3 y 4) por separado,
                ' que copian las cajas Nombre, Tarjeta, Apellido 1 y Apellido 2 de la pestaña.
                Dim consulta As DataTable = Nothing
                If nombretabla = "paciente" Then consulta = NGSQL.EjecutarSelect("SELECT Paciente.idPaciente, Nombre, ISNULL(PacAnexo.NumIdentificador, '') + ISNULL(PacAnexo.Letra, '') AS Documento, Apellido1, Apellido2 " &
                    "FROM Paciente LEFT JOIN PacAnexo ON PacAnexo.idPaciente = Paciente.idPaciente ORDER BY Apellido1, Apellido2, Nombre")
                fbuscar = New PREHerramientaBuscar.FRMBuscar(nombretabla, Me.JTab, tablaRel, dtSeguridadUsuarioFicha, CInt(idUsuario), 0, consulta)
            End If
            NGGeneral.AbrirVentana(fbuscar, Me, Global.NEGGeneral.General.tipoFormulario.Hijo)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LanzarVentanaBusqueda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' El Tag de cada botón es la tabla que busca.
    Private Sub BtnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPaciente.Click, BtnCntFacturable.Click, BtnCnPago.Click
        ultimoBoton = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonButton)
        LanzarVentanaBusqueda(ultimoBoton.Tag.ToString, ultimoBoton)
    End Sub

    Private Sub btnBuscarFichero_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarFichero.Click
        Try
            OFFichero.Title = "Buscar Fichero"
            OFFichero.FileName = ""
            OFFichero.Multiselect = False
            If OFFichero.ShowDialog(Me) = DialogResult.OK Then
                txtentdocumento_4.Text = OFFichero.FileName
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnBuscarFichero_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CMCombo_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CMCombo.ItemClicked
        Dim combo As CLPComboBox.ComboBoxEx
        Try
            combo = DirectCast(DirectCast(sender, System.Windows.Forms.ContextMenuStrip).SourceControl, CLPComboBox.ComboBoxEx)
            Dim tabla As String = combo.CbBuscarEntidad
            Select Case e.ClickedItem.Name
                Case "NuevoMenuItem"
                    Dim formTT As New PREFormTablaTipo.FormTablaTipo(tabla, Me.Width, Me.Height, Me.Top)
                    formTT.ShowInTaskbar = False
                    formTT.Owner = Me
                    formTT.ShowDialog()
                    NGSQL.CargarCombo(tabla, "id" & tabla, "des" & tabla, 0, combo, Global.NEGGeneral.General.tipoConsulta.todos, Global.NEGGeneral.General.tipoAcceso.curso)
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CMCombo_ItemClicked", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
