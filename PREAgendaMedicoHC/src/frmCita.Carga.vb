' Sets up the appointment form in one of two modes, fills its controls, and looks up the billable
' entity and that entity's documents. The edit constructor takes the appointment as a DataView and
' sets estado to EDITAR. The new constructor takes a date and a staff id, fills three combos and
' sets estado to NUEVO. Load then branches on estado, copies row values into tagged controls, and
' asks ngAgenda for interval sizes. Choosing a billable entity runs CargarTipDocEntidad, which
' loads the document types and then, through CargarDocumentosEntidad, the documents of the
' selected type.
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports PREHerramientaVerColumnasAdvGrid.frmVerColumnas
Imports PREHerramientaDiseñoAdvGrid.frmConfigAdvGrid
Imports CLPTextBox

Partial Public Class frmCita
    Inherits System.Windows.Forms.Form

    Public WithEvents GCConceptos As DevExpress.XtraGrid.GridControl
    Public WithEvents GVConceptos As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LV As DevExpress.XtraGrid.Views.Layout.LayoutView

    ''' <summary>
    ''' Stays -1 until Load reads idAgeCita from the first row of dvCita in edit mode.
    ''' </summary>
    Dim idAgecita As Integer = -1
    ''' <summary>
    ''' Only row 0 is read. idPersonal, Fecha and idAgeCita are read by column name, and
    ''' rellenarText reads the other columns by the index held in each control's Tag.
    ''' </summary>
    Dim dvCita As DataView = New DataView
    Dim ngFicha As NEGFichas.General = New NEGFichas.General
    Dim ngGeneral As NEGGeneral.General = New NEGGeneral.General

    Dim datosValidos As Boolean = True
    Dim extenderIntervaloCorrecto As Boolean = True
    Dim ngAgenda As NEGAgendaMedico = New NEGAgendaMedico
    Dim dtCitasDiaActualizadas As DataTable = New DataTable
    Dim horaModificada As Boolean = False

    ''' <summary>
    ''' An empty view makes pdtCita(0) throw; the message box shows the error and every assignment
    ''' after the failing line is skipped.
    ''' </summary>
    Sub New(ByVal pdtCita As DataView, ByVal phoraIni As String, ByVal phoraFin As String, ByVal pIdusuario As Integer)
        Try
            '' Llamada requerida por el Diseñador de Windows Forms.
            InitializeComponent()
            dvCita = pdtCita
            estado = tipEstado.EDITAR
            idPersonal = CInt(pdtCita(0)("idPersonal"))
            ' Kept as text; Load converts it with CDate to get the weekday for the interval
            ' lookup.
            Fecha = CStr(pdtCita(0)("Fecha"))
            horaIniAuto = phoraIni
            horaFinAuto = phoraFin
            idUsuario = pIdusuario
        Catch ex As Exception
            MessageBox.Show(ex.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    ''' <summary>
    ''' Only this constructor fills the type, registration and room combos; in edit mode, combos get
    ''' their values through rellenarText.
    ''' </summary>
    Sub New(ByVal pfecha As String, ByVal pidPersonal As Integer, ByVal phoraIni As String, ByVal phoraFin As String, ByVal pIdUsuario As Integer)
        Try
            '' Llamada requerida por el Diseñador de Windows Forms.
            InitializeComponent()
            estado = tipEstado.NUEVO
            cargarCombos(cmbTipoCita)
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
    ''' F1 runs the same patient search as BtnBuscarPaciente.
    ''' </summary>
    Private Sub frmCita_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                BuscarPaciente()
            Case Keys.F2


        End Select
    End Sub

#Region "Load"
    ''' <summary>
    ''' The steps run in order: rellenarText fills txtidEntFacturable before CargarTipDocEntidad
    ''' reads it, and CargarDatosRevisiones runs last, only when editing.
    ''' </summary>
    Private Sub frmCita_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            refrescardtCitas()

            If estado = tipEstado.EDITAR Then
                rellenarText()
                idAgecita = CInt(dvCita(0)("idAgeCita"))

                CargarTipDocEntidad()

            End If

            If estado = tipEstado.NUEVO Then
                ' A new appointment gets the literal text NULL in the treatment id box, not an
                ' empty string.
                txtidAgetratamiento.Text = "NULL"
            End If
            ' The extension count depends on the staff member and cmbTipoCita's selected value.
            ' The minimum interval depends on the weekday of Fecha and the start time text. Both
            ' controls must already hold values, or the conversions throw into the catch below.
            INTERVALOSEXTENDER = ngAgenda.devolverNumIntervalosOcupar(idPersonal, CInt(cmbTipoCita.SelectedValue))
            INTERVALOMIN = ngAgenda.devolverIntervaloCitas(idPersonal, CDate(Fecha).DayOfWeek, dtHoraIni.Text)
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
    ''' Walks every control in Panel2. A control with a non-empty Tag gets the value of column
    ''' CInt(Tag) from row 0; for example, Tag "5" reads dvCita(0)(5). Each control has its own Try,
    ''' so one failing control shows a message with its name and the loop moves on to the next
    ''' control.
    ''' </summary>
    Private Sub rellenarText()

        Dim lista As System.Collections.IEnumerator
        Dim un_control As Object
        lista = SplitContainer1.Panel2.Controls.GetEnumerator

        While lista.MoveNext
            un_control = lista.Current
            Try

                If un_control.tag <> "" Then
                    If TypeOf un_control Is CLPCheckBox.CheckBoxEx Then
                        ' An empty value unchecks the box; any other value is converted to Boolean
                        ' by the assignment.
                        If (dvCita(0)(CInt(un_control.tag)).ToString = "") Then
                            CType(un_control, CLPCheckBox.CheckBoxEx).Checked = False
                        Else
                            CType(un_control, CLPCheckBox.CheckBoxEx).Checked = dvCita(0)(CInt(un_control.tag))
                        End If


                    ElseIf TypeOf un_control Is CLPComboBox.ComboBoxEx Then

                        ' Column names come from CbBuscarEntidad. For example, an entity name
                        ' "TipoCita" gives id column idTipoCita and description column
                        ' DesTipoCita, and the row value becomes the selected value.
                        ngFicha.CargarCombo(CType(un_control, CLPComboBox.ComboBoxEx).CbBuscarEntidad & "", "id" & CType(un_control, CLPComboBox.ComboBoxEx).CbBuscarEntidad, "Des" & CType(un_control, CLPComboBox.ComboBoxEx).CbBuscarEntidad, dvCita(0)(CInt(un_control.tag)), un_control, NEGGeneral.General.tipoConsulta.Muestra, NEGGeneral.General.tipoAcceso.Normal)

                    ElseIf TypeOf un_control Is CLPTextBox.TextBoxEx Then
                        CType(un_control, CLPTextBox.TextBoxEx).Text = dvCita(0)(CInt(un_control.tag)).ToString
                    ElseIf TypeOf un_control Is CLPDateTimePicker.DateTimePickerEx Then
                        CType(un_control, CLPDateTimePicker.DateTimePickerEx).Text = dvCita(0)(CInt(un_control.tag)).ToString
                    ElseIf TypeOf un_control Is DevExpress.XtraEditors.MemoEdit Then
                        CType(un_control, DevExpress.XtraEditors.MemoEdit).Text = dvCita(0)(CInt(un_control.tag)).ToString
                    End If
                    ' These two boxes are cleared after every tagged control, so they end empty
                    ' even if one of them was filled by its own Tag.
                    txtidRlEntCnt.Text = ""
                    txtConcepto.Text = ""
                End If


            Catch ex As Exception
                MessageBox.Show(ex.Message, un_control.Name & "rellenarText", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

        End While
    End Sub

#End Region

#Region "EntFacturable"

    Private Sub BtnBuscarEntFacturable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarEntFacturable.Click

        Dim consulta As String = ""
        ' With no patient, every billable entity is listed. With a patient, only the entities
        ' linked to that patient through RlEntPac are listed. Val takes the leading number of the
        ' text, so "12abc" gives 12.
        If txtidPaciente.Text = "" Then

            consulta = "SELECT      	EntFacturable.idEntFacturable,  	EntFacturable.RazonSocial " & _
                    "FROM    EntFacturable "
        Else
            consulta = "SELECT      	EntFacturable.idEntFacturable,  	EntFacturable.RazonSocial " & _
                "FROM    RlEntPac INNER JOIN       	EntFacturable ON " & _
                                "RlEntPac.idEntFacturable = EntFacturable.idEntFacturable " & _
                                "WHERE   (RlEntPac.idPaciente = " & Val(txtidPaciente.Text) & ")  "
        End If
        Try
            Try

                Dim f As New PREHerramientaBuscarAG.frmBuscar(PREHerramientaBuscarAG.frmBuscar.TipoCarga.StoredProcedure, consulta, "Buscar Entidad", "EntFacturable")

                f.ShowDialog(Me)

                ' FilaADevolver is Nothing when the dialog closes without a choice, and the entity
                ' fields are then left as they were.
                If Not f.FilaADevolver Is Nothing Then
                    txtidEntFacturable.Text = f.FilaADevolver.Row("idEntFacturable")
                    txtEntFacturable.Text = f.FilaADevolver.Row("RazonSocial")
                    ' A new entity changes which document types exist, so the document combos are
                    ' reloaded.
                    CargarTipDocEntidad()

                End If


            Catch ex As Exception
                MessageBox.Show(ex.Message, "BusquedaProveedor_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, "BtnBuscarEntFacturable_Click", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

#Region "DocumentosEntidad"

    ''' <summary>
    ''' Shows gbDocumentos only when the entity id box is filled and the entity has at least one
    ''' document type. The type list uses DISTINCT, so several documents of the same type give a
    ''' single entry.
    ''' </summary>
    Private Sub CargarTipDocEntidad()
        Dim consulta As String

        Try
            Dim ds As New DataTable
            Dim dsDoc As New DataTable

            If txtidEntFacturable.Text <> "" Then

                'Combo
                consulta = "SELECT  DISTINCT EntDocumento.idTipDocEntidad, TipDocEntidad.DesTipDocEntidad " & _
                "FROM     EntDocumento INNER JOIN          " & _
                "TipDocEntidad ON EntDocumento.idTipDocEntidad = TipDocEntidad.idTipDocEntidad " & _
                "WHERE    (EntDocumento.idEntFacturable = " & Val(txtidEntFacturable.Text) & ") "

                ds = ngFicha.EjecutarSelect(consulta, NEGGeneral.General.tipoAcceso.Normal)


                If ds.Rows.Count > 0 Then
                    gbDocumentos.Visible = True
                    cmbTipDocEntidad.DisplayMember = "DesTipDocEntidad"
                    cmbTipDocEntidad.ValueMember = "idTipDocEntidad"
                    cmbTipDocEntidad.DataSource = ds
                    cmbTipDocEntidad.SelectedItem = 0 ' PARA QUE CARGUE BIEN EL COMBO DE DOCUMENTOS

                    ' Runs only after the type combo has its data source, because the document
                    ' query reads cmbTipDocEntidad.SelectedValue.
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
    ''' Lists the entity's documents of the selected type, showing Descripcion and returning Ruta as
    ''' the value. Single quotes in the type value are doubled before it is placed in the query.
    ''' </summary>
    Private Sub CargarDocumentosEntidad()
        Dim consulta As String
        Try

            consulta = "SELECT   Descripcion, Ruta " & _
                    "FROM     EntDocumento " & _
                    "WHERE    (idEntFacturable = " & Val(txtidEntFacturable.Text) & ") AND       " & _
                    "idTipDocEntidad='" & cmbTipDocEntidad.SelectedValue.ToString.Replace("'", "''") & "'"

            cmbDocumentosEntidad.DisplayMember = "Descripcion"
            cmbDocumentosEntidad.ValueMember = "Ruta"

            ' If the query or SelectedValue fails, the empty Catch leaves the combo's previous
            ' contents in place and shows no message.
            cmbDocumentosEntidad.DataSource = ngFicha.EjecutarSelect(consulta, NEGGeneral.General.tipoAcceso.Normal)

        Catch ex As Exception

        End Try
    End Sub

#End Region

#End Region

#Region "Paciente"

    Private Sub BtnBuscarPaciente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBuscarPaciente.Click
        BuscarPaciente()

    End Sub


#End Region

#Region "Enums"
    ''' <summary>
    ''' Set by the constructors and checked in Load to choose between filling from an existing row
    ''' and starting blank.
    ''' </summary>
    Enum tipEstado
        NUEVO
        EDITAR
    End Enum
    Private dtCitasDia As DataTable
#End Region

End Class
