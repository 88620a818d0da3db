' A calendar form that shows one user's daily appointments and keeps the appointment grids, their
' colours and the calendar in step with the selected day. On load it resolves the personal id for
' the user id given to the constructor. It then loads the permitted users, selects today and fills
' and colours both grids, and only then starts the timer. Day clicks and month changes set
' DiaActual, select that day, reload the appointments and recolour the two grids and the calendar,
' in that order. Double-clicking a custom legend changes the focused appointment's type and copies
' that legend to every other person linked to the appointment.
Imports NEGFichas
Imports NEGGeneral.General
Imports DevExpress.Utils.Drawing


Partial Public Class Agenda_T_Comunicacion
    Inherits System.Windows.Forms.Form

    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnCopiar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnCortar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnPegar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEditar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents GCCitasAnt As DevExpress.XtraGrid.GridControl
    Public WithEvents GVCitasAnt As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LV As DevExpress.XtraGrid.Views.Layout.LayoutView
    Public WithEvents GCCitas As DevExpress.XtraGrid.GridControl
    Public WithEvents GVCitas As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents LayoutView1 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Protected WithEvents TBtnFinalizar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnConfirmar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnLeido As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnHecho As ComponentFactory.Krypton.Toolkit.KryptonButton

    Dim DtUsuarios As New DataTable
    Dim DtLeyendas As New DataTable
    Dim dtGridCitasAnt As New DataTable
    Dim DTCitas As New DataTable

    Dim NEGGeneral As New NEGGeneral.General
    Dim NEGFichas As New NEGFichas.General
    Private cortar As Boolean = False

    Private WithEvents timer As New Timer
    Private WithEvents NotifyIcon As New NotifyIcon

    ''' <summary>
    ''' The user id is stored before the button bar groups are built, and the load handler later
    ''' reads it to look up the personal id.
    ''' </summary>
    Public Sub New(ByVal pidUsuario As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        IdUsuarioAgenda = pidUsuario
        aplicacion = My.Application.Info.AssemblyName
        cargarGruposButtonBar()

    End Sub

    Private Sub Agenda_T_Comunicacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The interval is 6000 ms, so the timer ticks every six seconds, but it only starts at
            ' the end of a load that succeeds.
            timer.Interval = 6000
            Calendario.Header.TextColor = Color.Black
            Dim dtPersonal As New DataTable
            dtPersonal = NEGFichas.EjecutarSelect(" Select idPersonal  FROM CfgUsuario " & _
             " WHERE idCfgUsuario =" & IdUsuarioAgenda & "", tipoAcceso.SQL1)
            ' A user with no CfgUsuario row leaves the form empty: the method exits before
            ' anything loads and before the timer starts.
            If dtPersonal.Rows.Count > 0 Then
                IdPersonalAgenda = dtPersonal.Rows(0).Item(0)
            Else
                MessageBox.Show("El usuario no esta asignado a un personal", "Agenda", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            CargarUsuariosConPermiso()
            ' DiaActual is the shared selected day that SelectDate and the appointment loading
            ' both use, so it must be set before them.
            DiaActual = Format(Date.Now, "dd/M/yyyy")

            Calendario.ActiveMonth.Month = Month(Date.Now)
            Calendario.ActiveMonth.Year = Year(Date.Now)
            Calendario.SelectDate(DiaActual)
            ' Appointments are loaded before the colouring, because ColoreaCitas works on the rows
            ' the grids already hold.
            CargarCitasDiaActual()
            ColoreaCitas(GVCitas)
            ColoreaCitas(GVCitasAnt)
            timer.Start()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Agenda_T_Comunicacion_Load", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub


    ''' <summary>
    ''' This handles both FormClosed and Disposed, so it can run twice; stopping the timer and
    ''' hiding the tray icon again has no further effect.
    ''' </summary>
    Private Sub Agenda_T_Comunicacion_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed, Me.Disposed
        ' The new-appointment poll belongs to the open agenda.
        timer.Stop()
        ' Hiding the NotifyIcon keeps its tray icon from staying behind after the agenda is gone.
        NotifyIcon.Visible = False
    End Sub

    Private Sub Calendario_DayClick(ByVal sender As Object, ByVal e As Pabo.Calendar.DayClickEventArgs) Handles Calendario.DayClick

        Try
            ' The clicked date becomes the shared selected day before the reload, so
            ' CargarCitasDiaActual loads that day and not the previous one.
            DiaActual = e.Date
            Calendario.SelectDate(e.Date)
            CargarCitasDiaActual()
            ColoreaCitas(GVCitas)
            ColoreaCitas(GVCitasAnt)
            ' The calendar is recoloured after the grids, which differs from the load path, where
            ' it is not recoloured.
            ColorearCalendario()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Calendario_DayClick", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    Private Sub Calendario_MonthChanged(ByVal sender As System.Object, ByVal e As Pabo.Calendar.MonthChangedEventArgs) Handles Calendario.MonthChanged

        Try
            ' Month changes raised before the form has been created are ignored, so nothing is
            ' loaded while the form is still being built.
            If Not Me.Created Then Exit Sub

            Dim mes As String
            Dim ano As String
            Dim dia As String

            mes = e.Month
            ano = e.Year
            ' Keeps today's day number in the newly shown month, or that month's last day when it is
            ' shorter. For example, day 7 with month 3 gives "7/3/" followed by the year, with no
            ' zero padding, unlike the format used on load.
            dia = Math.Min(Date.Now.Day, Date.DaysInMonth(e.Year, e.Month))
            DiaActual = dia & "/" & mes & "/" & ano

            ' An InvalidCastException from selecting or loading the built date is dropped silently
            ' and leaves the view as it was. Any other exception reaches the outer handler and is
            ' shown.
            Try
                Calendario.SelectDate(DiaActual)
                CargarCitasDiaActual()
                ColoreaCitas(GVCitas)
                ColoreaCitas(GVCitasAnt)
                ColorearCalendario()

            Catch exin As InvalidCastException


            End Try


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Calendario_MonthChanged", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub


    Private Sub BntRelaciones_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntRelaciones.DoubleClick
        Try
            ' Only the LeyendaPersonalizada group does anything; a double-click in any other group
            ' is ignored.
            Dim eligrupo As String = BntRelaciones.SelectedGroup.Key
            Select Case eligrupo
                Case "LeyendaPersonalizada"
                    ' The Propietario cell of the focused row decides ownership. A value that does
                    ' not read as True, such as an empty or unfocused row, leads to the warning
                    ' and no update.
                    If GVCitas.GetRowCellValue(GVCitas.FocusedRowHandle, "Propietario") Then

                        ' The selected item's key is the new appointment type, written to the
                        ' appointment whose id is IdCitaActual.
                        NEGFichas.EjecutarSQL("UPDATE AgeDiario SET idTipCita= " & BntRelaciones.SelectedItem.Key & _
                                                "  WHERE IDAGEDIARIO=" & IdCitaActual & " ", tipoAcceso.SQL)
                        ' The other people on the appointment are checked after the update, so
                        ' each one will have the new legend before the grids are reloaded and
                        ' recoloured.
                        ComprobarLeyendaUsuarios(BntRelaciones.SelectedItem.Key)
                        CargarCitasDiaActual()
                        ColoreaCitas(GVCitas)
                        ColoreaCitas(GVCitasAnt)
                    Else
                        MessageBox.Show("Solo se pueden cambiar las citas cuando se es el propietario del mensaje", "Modificar cita", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If


            End Select

        Catch ex As Exception

            MessageBox.Show(ex.Message, "BntRelaciones_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Gives every person linked to the current appointment, apart from the agenda's own person,
    ''' the legend of type pidTipCita if they lack it. For example, with people 5 and 8 linked and
    ''' only 5 holding type 4, only CrearLeyendaPersona(4, 8) runs.
    ''' </summary>
    Private Sub ComprobarLeyendaUsuarios(ByVal pidTipCita As Integer)
        Try
            Dim recorrecompr As Integer
            cadenaSQL = "SELECT IDPERSONAL FROM RLAGEPER WHERE IDPERSONAL<>" & IdPersonalAgenda & " AND idAgeDiario = " & IdCitaActual & ""
            Dim dtComTipCitas As New DataTable
            dtComTipCitas = NEGFichas.EjecutarSelect(cadenaSQL, tipoAcceso.SQL)

            ' The first error stops the loop and is shown, so the people later in the list are
            ' left without the legend.
            For recorrecompr = 0 To dtComTipCitas.Rows.Count - 1
                cadenaSQL = " SELECT IDTIPCITA FROM PERLEYENDA " & _
                       " WHERE IDPERSONAL=" & dtComTipCitas.Rows(recorrecompr)("IDPERSONAL") & _
                       " AND IDTIPCITA=" & pidTipCita & ""
                Dim comprobar As DataTable = NEGFichas.EjecutarSelect(cadenaSQL, tipoAcceso.SQL)
                If comprobar.Rows.Count = 0 Then
                    CrearLeyendaPersona(pidTipCita, dtComTipCitas.Rows(recorrecompr)("IDPERSONAL"))
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ComprobarLeyendaUsuarios", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

End Class
