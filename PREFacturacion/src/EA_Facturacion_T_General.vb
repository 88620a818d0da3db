' Lists AgeCita rows for a date range, or a second listing when the igualados box is checked, and
' turns the selected rows into invoices. On load the form fills the own-bank fields from the
' default EmpBanco row, and FRMBuscar dialogs let the user change the counter and the bank.
' btnBuscar builds the EXEC text in NombreProc and refreshes the grid. EjecutarProceso checks the
' counter and bank, builds comma-separated id lists from the selected rows and hands them, with
' the dates, to NEGFacturacion. idBanco and txtBanco are set together by the load and by the bank
' search, and both reach the invoicing call.
Imports PREHerramientaBuscar.FRMBuscar
Public Class EA_Facturacion_T_General

#Region "DELARACION VARIABLES LOCALES"
    Private NGGeneral As New NEGGeneral.General

    Private tipStock As Boolean
    Private idTipSistemaFacturacion As Integer
    Private cadenaSQL As String
    Private NegFichas As New NEGFichas.General
    Private controlFila As Integer = 0
    ''' <summary>
    ''' Stays -1 until the load or the bank search sets it, and it is passed unchanged to
    ''' NEGFacturacion.
    ''' </summary>
    Private idBanco As Integer = -1

    ''' <summary>
    ''' Comma-separated idAgeConcepto values from the selected rows; it is rebuilt on each run and
    ''' stays empty in igualados mode.
    ''' </summary>
    Private cadenaIDConceptosSel As String = ""

#End Region

#Region "CONSTRUCTOR"

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        Try
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "CARGAR CONTROLES"

    Private Sub EA_PedVenta_T_General_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        Try
            Me.CmBtnEjecutarProceso.Items.Add("Generar facturas")

            ' Items(0) works because this is the only item added, so it is at index 0.
            Me.CmBtnEjecutarProceso.Items(0).Name = "ActualizarDatos"

            Me.tipoPantalla = enumTipoPantalla.listado
            Me.ControlAlmacen = False

            ' Rows(0)(0) needs a matching CfgCampo row; without one the exception jumps to the
            ' catch and the bank fields below are never filled.
            Me.idCfgCampo = NegFichas.EjecutarSelect(" SELECT idCfgCampo  FROM  CfgCampo  WHERE NombreInterno='PREFacturacion.EA_Facturacion_T_General'", NEGGeneral.General.tipoAcceso.Insercion).Rows(0)(0)

            ' Only the first row with Predeterminado = 1 is used: column 0 is the id and column 1
            ' the built description. With no such row Rows(0) throws, the bank text stays empty,
            ' and validarDatos then blocks invoicing.
            dt = devolverBancoPropioEmpresa()
            txtBanco.Text = dt.Rows(0)(1).ToString
            Me.idBanco = dt.Rows(0)(0)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "EA_PedVenta_T_General_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

#Region "EjecutarProceso(boton Ejecutar proceso)"

    Public Overrides Sub EjecutarProceso(ByVal Caso As String)
        MyBase.EjecutarProceso(Caso)
        Try
            'Condición para que no dejar pasar  el proceso de facturacion 
            If validarDatos() = False Then
                Exit Sub
            End If
            Dim faVenta As New FaVenta
            'Obtener los id de las filas seleccionadas:

            'Comprobamos que no hemos marcado el checkbox de igualados
            Dim citas As String = ""
            ' Reset so ids from an earlier run in the same form don't leak into this one.
            cadenaIDConceptosSel = ""
            If chkIgualados.Checked = False Then
                For Each f As DataRow In dtFilasSeleccionadas.Rows
                    ' Rows with an empty idAgecita are skipped for both lists, so the two lists
                    ' keep the same order and length. Example: rows (cita 5, concepto 10) and
                    ' (cita 7, concepto 12) give "5,7" and "10,12".
                    If f("idAgecita").ToString() <> "" Then
                        citas = citas + f("idAgecita").ToString() + ","
                        cadenaIDConceptosSel = cadenaIDConceptosSel + f("idAgeConcepto").ToString() + ","
                    End If
                Next
                ' Removes the trailing comma. If no row had a cita, Substring(0, -1) throws and
                ' the catch shows the message, so nothing is invoiced.
                citas = citas.Substring(0, citas.Length - 1)
                cadenaIDConceptosSel = cadenaIDConceptosSel.Substring(0, cadenaIDConceptosSel.Length - 1)

                'Hacemos el select para rellenar la clase FCAGELINEAS.vb
                cadenaSQL = " SELECT  AgeCita.*, EntFacturable.RazonSocial AS Entidad, TipSistemaFacturacion.DesTipSistemaFacturacion AS Facturacion, Paciente.idTipEmpresa,          " &
                    "Paciente.Nombre + ' ' + Paciente.Apellido1 + ' ' + Paciente.Apellido2 AS Paciente, TipEmpresa.DesTipEmpresa AS Empresa,          " &
                    "AgeTratamiento.Tratamiento  " &
                    "FROM AgeCita INNER JOIN       " &
                    "Paciente ON AgeCita.idPaciente = Paciente.idPaciente INNER JOIN       " &
                    "EntFacturable ON AgeCita.idEntFacturable = EntFacturable.idEntFacturable LEFT OUTER JOIN       " &
                    "TipEmpresa ON Paciente.idTipEmpresa = TipEmpresa.idTipEmpresa LEFT OUTER JOIN       " &
                    "AgeTratamiento ON AgeCita.idAgeTratamiento = AgeTratamiento.idAgeTratamiento LEFT OUTER JOIN       " &
                    "TipSistemaFacturacion RIGHT OUTER JOIN       " &
                    "EntCnfFactura ON TipSistemaFacturacion.idTipSistemaFacturacion = EntCnfFactura.idTipSistemaFacturacion ON        " &
                    "EntFacturable.idEntFacturable = EntCnfFactura.idEntFacturable  " &
                    "WHERE     (AgeCita.idAgeCita IN (" + citas + "))"

                ' The selection is replaced by the query result: every AgeCita column plus entity
                ' name, billing system, patient full name, company type and treatment. The billing
                ' system comes through EntCnfFactura, so it can be null for entities without a
                ' configuration.
                dtFilasSeleccionadas = New DataTable
                dtFilasSeleccionadas = NegFichas.EjecutarSelect(cadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)

                ' validarDatos only checks that the counter text is not empty; the id normally
                ' comes from the counter search, so CInt gets a numeric string.
                Dim facturacion As New NEGFacturacion(NEGFacturacion.tipFacturacion.ENTIDAD, CInt(txtIdCfgContador.Text),
                 faVenta, dtFecFactura.Text, Me.dtFecInicio.Text, Me.dtFecFin.Text, dtFilasSeleccionadas, Me.idBanco, Me.txtBanco.Text, cadenaIDConceptosSel)
                facturacion.ejecutarFacturacion()
            Else 'En el caso de que hayamos marcado el checkbox de igualados
                ' In igualados mode the selected grid rows are passed as they are, without the
                ' requery, and the concept list is empty.
                Dim facturacion As New NEGFacturacion(NEGFacturacion.tipFacturacion.IGUALADO, CInt(txtIdCfgContador.Text),
                 faVenta, dtFecFactura.Text, Me.dtFecInicio.Text, Me.dtFecFin.Text, dtFilasSeleccionadas, Me.idBanco, Me.txtBanco.Text, cadenaIDConceptosSel)
                facturacion.ejecutarFacturacion()
            End If


            MessageBox.Show("La facturación se ha realizado correctamente", "Facturación", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' After the refresh it hides the same column as btnBuscar does for the current mode,
            ' so both paths leave the grid looking the same.
            Me.RefrescarGrid()
            If chkIgualados.Checked = False Then
                GV.Columns("idTipEmpresa").Visible = False
            Else
                GV.Columns("idCntFacturable").Visible = False

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "EjecutarProceso", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Buscar por cliente"
    Private Sub BtnBuscarContador_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBuscarContador.Click
        cadenaSQL = " SELECT idCfgContador,Descripcion  FROM CfgContador "
        Try
            Dim buscar As PREHerramientaBuscar.FRMBuscar =
                New PREHerramientaBuscar.FRMBuscar("idCfgContador", "Descripcion", cadenaSQL, "", "", Nothing)
            buscar.ShowDialog(Me)
            ' An empty id means the dialog closed without a choice, so the counter fields keep
            ' their earlier values.
            If buscar.DevolverColID <> "" Then
                txtIdCfgContador.Text = buscar.DevolverColID
                txtContador.Text = buscar.DevolverColDesc
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BusquedaProveedor_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Buscar citas"
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            'Diferenciamos entre mostrar los pacientes normales o los pacientes igualados
            If chkIgualados.Checked = False Then
                ' Both zero arguments and the date texts are joined into the call as they are; the
                ' last argument, 'ENTIDAD' or 'IGUALADOS', chooses which rows the procedure lists.
                Me.NombreProc = "EXEC PEA_EA_Facturacion_T_General " & 0 & "," & 0 &
                ",'" & Me.dtFecInicio.Text & "','" & Me.dtFecFin.Text & "', 'ENTIDAD'"
            Else
                Me.NombreProc = "EXEC PEA_EA_Facturacion_T_General " & 0 & "," & 0 &
                 ",'" & Me.dtFecInicio.Text & "','" & Me.dtFecFin.Text & "', 'IGUALADOS'"
            End If
            Me.RefrescarGrid()
            If chkIgualados.Checked = False Then
                GV.Columns("idTipEmpresa").Visible = False
            Else
                GV.Columns("idCntFacturable").Visible = False

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnBuscar_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "VALIDAR DATOS"

    ''' <summary>
    ''' Gathers every missing item into one message, so the user sees all gaps at once. It returns
    ''' False if any item is missing. The bank check reads txtBanco, not idBanco.
    ''' </summary>
    Private Function validarDatos() As Boolean
        Dim blnComprobar As Boolean = True
        Dim strDato As String = "Para poder realizar el proceso de facturación debe completar los siguientes datos: " & vbCrLf
        Try
            If txtIdCfgContador.Text = "" Then
                blnComprobar = False
                strDato = strDato & " - Contador" & vbCrLf
            End If
            If txtBanco.Text = "" Then
                blnComprobar = False
                strDato = strDato & " - Banco propio" & vbCrLf
            End If
            If blnComprobar = False Then MessageBox.Show(strDato, "Comprobar datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return blnComprobar
        Catch ex As Exception
            MessageBox.Show(ex.Message, "validarDatos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
#End Region

#Region "botón recepcionar citas"
    Private Sub btnRecepcionarCitas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim citas As String
        ' Guards the loop below, whose trailing-comma Substring needs at least one row.
        If dtFilasSeleccionadas.Rows.Count = 0 Then
            MessageBox.Show("No ha seleccionado ninguna cita para recepcionarla", "Recepcionar citas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'Cargamos los id de las citas a editar.
        Try
            Dim i As Integer

            ' Unlike EjecutarProceso, rows are not filtered on an empty idAgeCita, so every
            ' selected row adds an id.
            For i = 0 To Me.dtFilasSeleccionadas.Rows.Count - 1
                citas = citas + Me.dtFilasSeleccionadas.Rows(i)("idAgeCita").ToString() + ","
            Next

            citas = citas.Substring(0, citas.Length - 1)
            ' One UPDATE marks every selected cita as received, and the grid is then refreshed to
            ' show the new state.
            cadenaSQL = "UPDATE AGECITA SET RECEPCIONADA=1 WHERE IDAGECITA IN (" + citas + ")"
            NegFichas.EjecutarSQL(cadenaSQL, NEGGeneral.General.tipoAcceso.Consulta)

            Me.RefrescarGrid()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnRecepcionarCitas", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub
#End Region

#Region "Funciones auxiliares"
    ''' <summary>
    ''' Relies on a naming rule: for CbBuscarEntidad "TipBanco" it loads table TipBanco, shows
    ''' DesTipBanco and stores idTipBanco, the same column pattern used in the bank query below.
    ''' </summary>
    Private Sub cargarCombos(ByVal combo As CLPComboBox.ComboBoxEx)
        Try
            combo.DisplayMember = "Des" + combo.CbBuscarEntidad
            combo.ValueMember = "id" + combo.CbBuscarEntidad
            combo.DataSource = NegFichas.EjecutarSelect("SELECT * FROM " + combo.CbBuscarEntidad, _
                                                        NEGGeneral.General.tipoAcceso.Consulta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarCombos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Buscar banco propio"


    Private Sub btnBuscarBanco_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuscarBanco.Click
        Try
            Dim buscar As PREHerramientaBuscar.FRMBuscar =
                New PREHerramientaBuscar.FRMBuscar("idEmpBanco", "Bancos propios", "PBuscar_BancoPropio", "", "", Nothing)
            buscar.ShowDialog(Me)
            If buscar.DevolverColID <> "" Then
                ' The returned id string is converted to Integer on assignment. txtBanco is set
                ' with it, so the two stay matched.
                Me.idBanco = buscar.DevolverColID
                Me.txtBanco.Text = buscar.DevolverColDesc

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnBuscarBanco_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Public Function devolverBancoPropioEmpresa() As DataTable
        Dim cadena As String
        Dim dt As New DataTable
        Try
            ' Joins bank type, entity, office, check digit and account number with hyphens into
            ' one description column, which the load shows in txtBanco.
            cadena = " SELECT idEmpBanco, TipBanco.DesTipBanco + ' ' + EmpBanco.Entidad + '-' + EmpBanco.Oficina + " &
                "'-' + EmpBanco.DigitoControl + '-' + EmpBanco.NCuenta " &
                "FROM  EmpBanco INNER JOIN       " &
                "TipBanco ON EmpBanco.idTipBanco = TipBanco.idTipBanco  " &
                "WHERE EmpBanco.Predeterminado = 1"
            dt = NegFichas.EjecutarSelect(cadena, NEGGeneral.General.tipoAcceso.Consulta)
            Return dt
        Catch ex As Exception
            MessageBox.Show(ex.Message, "devolverBancoPropioEmpresa", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function

#End Region

#Region "CheckBox igualados"
    ''' <summary>
    ''' Only the button caption changes; btnBuscar and EjecutarProceso read the checkbox again each
    ''' time they run.
    ''' </summary>
    Private Sub chkIgualados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIgualados.CheckedChanged
        If chkIgualados.Checked Then
            btnBuscar.Text = "Buscar igualados"
        Else
            btnBuscar.Text = "Buscar citas"

        End If
    End Sub
#End Region


End Class
