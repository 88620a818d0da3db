' Loads an appointment into the form, either for editing from a DataView row or as a new one for a
' given date, staff member and time range. The constructors only store their inputs in form state
' (estado, idPersonal, Fecha, horaIniAuto, horaFinAuto, idUsuario). frmCita_Load then refreshes
' the appointments, fills the controls from the first row when editing or sets defaults when new,
' and asks NEGAgendaMedico for the interval sizes. Picking a billable entity feeds
' CargarTipDocEntidad, which fills the document types and then calls CargarDocumentosEntidad for
' the selected type.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports NEGPaciente


Partial Public Class frmCita
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelFremap As System.Windows.Forms.Panel
    Public WithEvents GCConceptos As DevExpress.XtraGrid.GridControl
    Public WithEvents GVConceptos As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LV As DevExpress.XtraGrid.Views.Layout.LayoutView

    'Variables globales.
    Private idAgecita As Integer = -1
    ''' <summary>
    ''' Appointment view received in edit mode; only row 0 is read, by column ordinal from control
    ''' tags and by name for idAgeCita and idPersonal.
    ''' </summary>
    Private dvCita As New DataView

    'Variables privadas
    Private ngFicha As New NEGFichas.General
    Private ngGeneral As New NEGGeneral.General
    Private datosValidos As Boolean = True
    Private extenderIntervaloCorrecto As Boolean = True
    Private ngAgenda As New NEGAgendaMedico
    Private dtCitasDiaActualizadas As New DataTable
    Private horaModificada As Boolean = False

    ' Públic ribuys
    ''' <summary>Almacena la fila actual que estamos modificando en el DataTable.</summary>
    Public filaActual As DataRow

    ''' <summary>
    ''' Edit constructor: reads idPersonal and Fecha from row 0, so an empty view throws and the
    ''' message box appears with the form only partly set. Unlike the new-appointment constructor,
    ''' it does not load the combos here.
    ''' </summary>
    Sub New(ByVal pdtCita As DataView, ByVal phoraIni As String, ByVal phoraFin As String, ByVal pIdusuario As Integer)

        Try
            'InitializeComponent() es necesario para Windows Forms.
            InitializeComponent()
            dvCita = pdtCita
            estado = tipEstado.EDITAR
            ' CInt fails on a DBNull idPersonal, which lands in the Catch below.
            idPersonal = CInt(pdtCita(0)("idPersonal"))

            Fecha = CStr(pdtCita(0)("Fecha"))
            horaIniAuto = phoraIni
            horaFinAuto = phoraFin
            idUsuario = pIdusuario

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' New-appointment constructor: loads the appointment type, record type and room combos before
    ''' storing date, staff and preset hours for frmCita_Load to apply.
    ''' </summary>
    Sub New(ByVal pfecha As String, ByVal pidPersonal As Integer, ByVal phoraIni As String, ByVal phoraFin As String, ByVal pIdUsuario As Integer)

        Try
            'InitializeComponent() es necesario para Windows Forms.
            InitializeComponent()
            estado = tipEstado.NUEVO
            cargarCombos(Me.cmbTipoCita)
            cargarCombos(cmbTipRegistro)
            cargarCombos(cmbTipSala)
            Fecha = pfecha
            idPersonal = pidPersonal
            horaIniAuto = phoraIni
            horaFinAuto = phoraFin
            idUsuario = pIdUsuario

        Catch ex As Exception
            MessageBox.Show(ex.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' F1 runs the same patient search as BtnBuscarPaciente. F2 does nothing yet. A form-level
    ''' KeyDown only sees keys typed in child controls when KeyPreview is enabled.
    ''' </summary>
    Private Sub frmCita_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                BuscarPaciente()

            Case Keys.F2


        End Select

    End Sub

    ''' <summary>
    ''' Order matters. dtHoraIni must be filled first, by rellenarText or horaIniAuto, because
    ''' INTERVALOMIN is computed from dtHoraIni.Text. cmbTipoCita must already hold a value for
    ''' INTERVALOSEXTENDER.
    ''' </summary>
    Private Sub frmCita_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        Try
            refrescardtCitas()

            If estado = tipEstado.EDITAR Then
                rellenarText()
                ' Read after rellenarText so the controls are filled before the id is kept.
                idAgecita = CInt(dvCita(0)("idAgeCita"))

                CargarTipDocEntidad()
            End If
            If estado = tipEstado.NUEVO Then
                ' A new appointment has no treatment yet, so the field holds the literal text
                ' NULL.
                txtidAgetratamiento.Text = "NULL"
                txtFecha.Text = Fecha
                ' An empty preset hour leaves the picker at its current value.
                If horaIniAuto <> "" Then dtHoraIni.Text = horaIniAuto
                If horaFinAuto <> "" Then dtHoraFin.Text = horaFinAuto
            End If

            INTERVALOSEXTENDER = ngAgenda.devolverNumIntervalosOcupar(idPersonal, CInt(cmbTipoCita.SelectedValue))
            ' DayOfWeek is cast to its integer, from 0 for Sunday to 6 for Saturday, so a Monday
            ' date passes 1.
            INTERVALOMIN = ngAgenda.devolverIntervaloCitas(idPersonal, CInt(CDate(Fecha).DayOfWeek), dtHoraIni.Text)
            habilitarBotonVer()
            ocultarBuscarTratamiento()
            If estado = tipEstado.EDITAR Then
                CargarDatosRevisiones()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "frmCita_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Each tagged control in Panel2 holds, in its Tag, the column ordinal in row 0 of dvCita to
    ''' show. Each control has its own Try, so one bad value is reported and the loop goes on.
    ''' </summary>
    Private Sub rellenarText()
        Dim ctr As Object

        For Each ctr In SplitContainer1.Panel2.Controls
            Try
                ' ctr is Object, so this is late-bound. A Nothing tag compares equal to "", so
                ' untagged controls are skipped.
                If ctr.tag <> "" Then
                    If TypeOf ctr Is CLPCheckBox.CheckBoxEx Then

                        ' DBNull gives an empty string and is shown unchecked instead of failing
                        ' in the Boolean conversion.
                        If dvCita(0).Item(CInt(ctr.tag)).ToString = "" Then
                            CType(ctr, CLPCheckBox.CheckBoxEx).Checked = False
                        Else
                            CType(ctr, CLPCheckBox.CheckBoxEx).Checked = CType(dvCita(0).Item(CInt(ctr.tag)), Boolean)
                        End If

                    ElseIf TypeOf ctr Is CLPComboBox.ComboBoxEx = True Then
                        ' The combo's CbBuscarEntidad gives the table name, and the id and
                        ' description columns are built from it. For example, TipSala gives
                        ' idTipSala and DesTipSala. The stored id becomes the selected value, and
                        ' CInt throws on DBNull.
                        ngFicha.CargarCombo(CType(ctr, CLPComboBox.ComboBoxEx).CbBuscarEntidad & "", "id" & CType(ctr, CLPComboBox.ComboBoxEx).CbBuscarEntidad, "Des" & CType(ctr, CLPComboBox.ComboBoxEx).CbBuscarEntidad, CInt(dvCita(0).Item(CInt(ctr.tag))), CType(ctr, CLPComboBox.ComboBoxEx))


                    ElseIf TypeOf ctr Is CLPTextBox.TextBoxEx = True Then

                        CType(ctr, CLPTextBox.TextBoxEx).Text = dvCita(0).Item(CInt(ctr.tag)).ToString

                    ElseIf TypeOf ctr Is CLPDateTimePicker.DateTimePickerEx = True Then

                        CType(ctr, CLPDateTimePicker.DateTimePickerEx).Text = dvCita(0).Item(CInt(ctr.tag)).ToString

                    ElseIf TypeOf ctr Is DevExpress.XtraEditors.MemoEdit Then

                        CType(ctr, DevExpress.XtraEditors.MemoEdit).Text = dvCita(0).Item(CInt(ctr.tag)).ToString

                    End If
                    ' Runs after every tagged control, so these two boxes always end blank, even
                    ' if their own tags loaded them earlier in the loop.
                    txtidRlEntCnt.Text = ""
                    txtConcepto.Text = ""

                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, ctr.Name & "rellenarText", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Next

    End Sub


    ''' <summary>
    ''' With no patient, every billable entity is listed. Otherwise only the entities linked to the
    ''' patient through RlEntPac are listed. Val and CLng turn non-numeric text into 0.
    ''' </summary>
    Private Sub BtnBuscarEntFacturable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarEntFacturable.Click
        Dim sql As String
        sql = ""
        If txtidPaciente.Text = "" Then
            sql = "SELECT      	EntFacturable.idEntFacturable,  	EntFacturable.RazonSocial " & _
                  "FROM    EntFacturable "
        Else
            sql = "SELECT      	EntFacturable.idEntFacturable,  	EntFacturable.RazonSocial " & _
                    "FROM    RlEntPac INNER JOIN       	EntFacturable ON RlEntPac.idEntFacturable = EntFacturable.idEntFacturable " & _
                    "WHERE   (RlEntPac.idPaciente = " & CLng(Val(txtidPaciente.Text)).ToString & ")  "
        End If

        Try
            Try
                ' The dialog is disposed by Using. FilaADevolver is Nothing when the user closes
                ' without choosing.
                Using ofrmBuscar As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.TipoSQL, sql, "Buscar Entidad", "EntFacturable")

                ofrmBuscar.ShowDialog(Me)

                If Not (ofrmBuscar.FilaADevolver Is Nothing) Then
                    txtidEntFacturable.Text = CStr(ofrmBuscar.FilaADevolver.Row("idEntFacturable"))
                    txtEntFacturable.Text = CStr(ofrmBuscar.FilaADevolver.Row("RazonSocial"))
                    ' A new entity changes which document types exist, so the documents group is
                    ' rebuilt.
                    CargarTipDocEntidad()
                End If
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, "BusquedaProveedor_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarEntFacturable_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' The documents group is shown only when the entity has at least one document type. An empty
    ''' entity id or no rows hides it.
    ''' </summary>
    Private Sub CargarTipDocEntidad()
        Try
            Dim dt As New DataTable
            Dim dtDocs As New DataTable
            Dim sql As String

            If txtidEntFacturable.Text <> "" Then
                sql = "SELECT  DISTINCT EntDocumento.idTipDocEntidad, TipDocEntidad.DesTipDocEntidad " & _
                      "FROM     EntDocumento INNER JOIN          TipDocEntidad ON EntDocumento.idTipDocEntidad = TipDocEntidad.idTipDocEntidad " & _
                      "WHERE    (EntDocumento.idEntFacturable = " & CLng(Val(txtidEntFacturable.Text)).ToString & ") "

                dt = ngFicha.EjecutarSelect(sql)
                If dt.Rows.Count > 0 Then
                    gbDocumentos.Visible = True
                    cmbTipDocEntidad.DisplayMember = "DesTipDocEntidad"
                    cmbTipDocEntidad.ValueMember = "idTipDocEntidad"
                    ' DataSource is set after DisplayMember and ValueMember so the bound list uses
                    ' those columns from the start.
                    cmbTipDocEntidad.DataSource = dt
                    cmbTipDocEntidad.SelectedItem = 0
                    ' Loads documents for the type now selected in cmbTipDocEntidad.
                    CargarDocumentosEntidad()
                Else
                    gbDocumentos.Visible = False
                End If

            Else
                gbDocumentos.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "cargarCombos", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cmbDocumentosEntidad with the entity's documents of the selected type, using the path
    ''' as the value. Quotes in the type id are doubled. Any error, such as no selected value, is
    ''' swallowed and the list is left as it was.
    ''' </summary>
    Private Sub CargarDocumentosEntidad()
        Dim sql As String
        Try

            sql = "SELECT   Descripcion, Ruta " & _
                "FROM     EntDocumento " & _
                "WHERE    (idEntFacturable = " & CLng(Val(txtidEntFacturable.Text)).ToString & ") AND       idTipDocEntidad='" & cmbTipDocEntidad.SelectedValue.ToString.Replace("'", "''") & "'"

            cmbDocumentosEntidad.DisplayMember = "Descripcion"
            cmbDocumentosEntidad.ValueMember = "Ruta"

            cmbDocumentosEntidad.DataSource = ngFicha.EjecutarSelect(sql)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same search as the F1 key.
    ''' </summary>
    Private Sub BtnBuscarPaciente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarPaciente.Click
        BuscarPaciente()
    End Sub

End Class
