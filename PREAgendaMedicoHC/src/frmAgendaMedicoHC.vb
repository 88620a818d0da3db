' Sets up a doctor's appointment agenda form for one user. The constructor stores the user id, and
' the Load handler later uses it to find the personnel record linked to that user. Load stops
' early when there is no such record. Otherwise it sizes the panels, loads the staff list, moves
' the calendar to today, loads and colours today's appointments, and prepares the grid layout
' menu. It ends by setting up the side bar groups and reading this form's field configuration id.
Imports NEGGeneral
Imports PREFormTablaTipo
Imports NEGPaciente
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Partial Public Class frmAgendaMedicoHC
    Inherits System.Windows.Forms.Form

    Friend WithEvents Calendario As Pabo.Calendar.MonthCalendar
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents DateItem1 As Pabo.Calendar.DateItem
    Friend WithEvents BntRelaciones As Janus.Windows.ButtonBar.ButtonBar
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnCopiar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnCortar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnPegar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEditar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents GCPersonal As DevExpress.XtraGrid.GridControl
    Public WithEvents GVPersonal As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LV As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Public WithEvents GCCitas As DevExpress.XtraGrid.GridControl
    Public WithEvents GVCitas As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LayoutView1 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents CmTDBGrid As System.Windows.Forms.ContextMenuStrip
    Protected WithEvents ConfigurarStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiseñosTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VerOcultarColumnasTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents btnOcultarCal As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnTituloCitas As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents btnLimpiar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents btnImprimir As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents btnActualizar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents tool As DevExpress.Utils.Win.ToolTipControllerWindow
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents CambiarFechaTStripMtem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Protected WithEvents btnDigitalizar As ComponentFactory.Krypton.Toolkit.KryptonButton

    ''' <summary>
    ''' Fields below are module-level so that the Load steps and other handlers of this form share
    ''' the same tables, flags and business-layer objects.
    ''' </summary>
    Dim DtUsuarios As New DataTable
    Dim DtLeyendas As New DataTable
    Dim dtGridCitasAnt As New DataTable
    Dim CambiandoAgendas As Boolean
    Dim NombreForm As String
    Dim DiaActual As String
    Dim DTCitas As New DataTable
    Protected NEGGeneral As New General
    Protected NEGFichas As New NEGFichas.General
    Protected IdUsuarioAgenda As Integer
    Protected ngAgenda As New NEGAgendaMedico
    Dim cortar As Boolean = False
    Private WithEvents NotifyIcon As New NotifyIcon
    Dim NGGrid As NEGGeneralAdvGrid.Grid = New NEGGeneralAdvGrid.Grid
    Dim LVcitas As Boolean
    Dim CitaFacturada As Boolean = False
    Private idCfgCampo As Integer
    ''' <summary>
    ''' InitializeComponent runs first so the designer controls exist before any handler can touch
    ''' them. The same user id is kept both as IdUsuarioAgenda, which Load queries with, and as
    ''' idUsuario.
    ''' </summary>
    Public Sub New(ByVal pidUsuario As Integer)
        Try
            InitializeComponent()
            IdUsuarioAgenda = pidUsuario
            aplicacion = My.Application.Info.AssemblyName
            idUsuario = pidUsuario
        Catch ex As Exception
            ' A failure here is only reported in an information box, so the form is still created
            ' and Load still runs with whatever was assigned before the exception.
            MessageBox.Show(ex.Message, "Sub New", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub frmAgendaMedico_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated

        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, "frmAgendaMedico_HandleCreated", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    ''' <summary>
    ''' Each step depends on the previous one: the personnel lookup gates everything, and
    ''' appointments are coloured only after they are loaded into the grid.
    ''' </summary>
    Private Sub Agenda_T_Comunicacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Calendario.Header.TextColor = Color.Black
            '-----------------si el usuario no esta asignado a ningun personal no muestra la agenda
            Dim dtPersonal As New DataTable
            ' The user id is concatenated straight into the SQL text, and only the idPersonal
            ' column of the matching CfgUsuario row is read.
            dtPersonal = NEGFichas.EjecutarSelect(" Select idPersonal " & _
                                                  " FROM CfgUsuario " & _
                                                  " WHERE idCfgUsuario =" & IdUsuarioAgenda & "", Global.NEGGeneral.General.tipoAcceso.Select)
            If dtPersonal.Rows.Count > 0 Then
                ' When several rows match, only the first row's first column is used as the
                ' personnel id.
                IdPersonalAgenda = dtPersonal.Rows(0)(0)
            Else
                ' Leaving here skips all remaining setup. The calendar stays on its designer
                ' month, no appointments are loaded, and the side bar groups keep their designer
                ' visibility.
                MessageBox.Show("El usuario no esta asignado a un personal", "Agenda", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            '---------------------------------------------------------------------------------
            SplitContainer1.SplitterDistance = 201
            ' These are fixed pixel widths for the calendar and staff panes, applied on every load
            ' regardless of any earlier user resizing.
            SplitContainer2.SplitterDistance = 245
            NombreForm = Me.Name
            ' The format pads the day to two digits but not the month, so the fifth day of the
            ' third month becomes "05/3/" followed by the four-digit year. This string is what
            ' SelectDate receives.
            DiaActual = Format(Date.Now, "dd/M/yyyy")
            CargarPersonal()
            ' Month and year are set before SelectDate so the calendar shows the current month
            ' when today is selected. The month-change handler is left out meanwhile: it would load, and
            ' fill with slots, the day of each month passed on the way (this month of the designer's 2007).
            RemoveHandler Calendario.MonthChanged, AddressOf Calendario_MonthChanged
            Calendario.ActiveMonth.Month = DateAndTime.Month(Date.Now)
            Calendario.ActiveMonth.Year = DateAndTime.Year(Date.Now)
            AddHandler Calendario.MonthChanged, AddressOf Calendario_MonthChanged
            ' Selecting the day only after the handler is reattached lets the normal selection
            ' logic run once, for today.
            Calendario.SelectDate(DiaActual)
            CargarCitasDiaActual()
            ' Colouring works on the rows already in GVCitas, so it must come after
            ' CargarCitasDiaActual.
            ColoreaCitas(GVCitas)
            CargarDiseñosCmGrid()
            ' The custom legend group is opened, and the visible-agendas and personnel groups are
            ' hidden.
            BntRelaciones.SelectedGroup = BntRelaciones.Groups("LeyendaPersonalizada")
            BntRelaciones.Groups("AgendasVisibles").Visible = False
            BntRelaciones.Groups("Personal").Visible = False
            ' Form.ToString returns the full type name followed by ", Text: " and the caption, so
            ' cutting at the first comma leaves the type name to match NOMBREINTERNO. If no
            ' CFGCAMPO row matches, reading row 0 throws and the catch below handles it.
            idCfgCampo = NEGFichas.EjecutarSelect(" SELECT IDCFGCAMPO " & _
                                          " FROM CFGCAMPO " & _
                                          " WHERE NOMBREINTERNO='" & Me.ToString.Substring(0, Me.ToString.IndexOf(",")) & "'", Global.NEGGeneral.General.tipoAcceso.Select).Rows.Item(0)(0)
        Catch ex As Exception
            ' Any exception in Load is reported under the handler's name, and every step after the
            ' failing one is skipped.
            MessageBox.Show(ex.Message, "Agenda_T_Comunicacion_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
