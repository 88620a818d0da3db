Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler

Public Class frmCalendario

    Private fecha As DateTime
    Dim dtFechasTmp As New DataTable 'Tabla temporal que se rellenara con las fechas cuando se abra el formulario. Se usara para crear visualmente el calendario con los días marcados.
    ''' <summary>
    ''' The caller must fill this before the form loads for existing dates to be shown. After OK it
    ''' holds the edited dates sorted by FECHA.
    ''' </summary>
    Public dtFechas As New DataTable 'Tabla que se devolvera al formulario padre, ya que es una variable pública

    Dim añadido As Boolean = False
    Private processingSelection As Boolean = False
    Private selectionFinished As Boolean = True

    ' Modificamos el tipo de cita a SESION por defecto
    Dim tipoCita As String = "SESION"
    ''' <summary>
    ''' Must match the default tipoCita and the SESION button's code (7).
    ''' </summary>
    Dim idTipAgeCita As Integer = 7
    Dim dL, dM, dX, dJ, dV, dS, dD As Boolean
    Dim numSesiones As Integer ' Parametro donde guardaremos el numero total de sesiones que se necesitan hacer hasta acabar el tratamiento


    ' Variable para el control de la recepcion de las fechas
    Dim Recepcionada As Boolean = True 'Por defecto las fechas marcadas son recepcionadas
    Dim Confirmada As Boolean = True 'Por defecto las fechas marcadas están confirmadas
    ''' <summary>
    ''' pnumSesiones is the count of SESION, INICIO and FIN dates needed before saving. The day
    ''' flags are True for weekdays the patient can attend. pSoloLectura disables only saving and
    ''' clearing; calendar clicks still change the table.
    ''' </summary>
    Public Sub New(ByVal pnumSesiones As Integer, ByVal pdL As Boolean, ByVal pdM As Boolean, ByVal pdX As Boolean, ByVal pdJ As Boolean, ByVal pdV As Boolean, ByVal pdS As Boolean, ByVal pdD As Boolean, ByVal pSoloLectura As Boolean)

        MyBase.New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Creamos la tabla temporal que se utilizara para añadir los días y que se marquen en el calendario.
        ' La tabla final que se devolvera al formulario padre tendra las columnas necesarias para cargarla 
        ' sin problemas en la tabla temporal "Cita" a traves del boton Añadir Cita.
        dtFechasTmp.Columns.Add("FECHA", GetType(System.DateTime))
        dtFechasTmp.Columns.Add("TIPO", GetType(System.String))
        dtFechasTmp.Columns.Add("idTipAgeCita", GetType(System.String))
        dtFechasTmp.Columns.Add("Recepcionada", GetType(System.Int32))

        ' El control solo permite seleccionar un dia
        DateNavigator1.Multiselect = False

        ' Guardamos el parametro de numero de sesiones en una variable y establecemos el texto del label
        numSesiones = pnumSesiones
        lblSesiones2.Text = numSesiones

        ' Guardamos el parametro de los dias de la semana permitidos
        dL = pdL
        dM = pdM
        dX = pdX
        dJ = pdJ
        dV = pdV
        dS = pdS
        dD = pdD

        TBtnAceptar.Enabled = Not pSoloLectura
        btnBorrarTodo.Enabled = Not pSoloLectura
    End Sub

    Private Sub frmCalendario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Si me han pasado alguna fecha relleno el datatable temporal que luego se utilizará para dibujar el calendario.
        If dtFechas.Rows.Count > 0 Then
            ' From here dtFechasTmp holds a copy of dtFechas, so adds, removes or flags made in
            ' the calendar reach dtFechas only after OK. A table passed in must have FECHA, TIPO,
            ' idTipAgeCita and Recepcionada in that order, because rows are added by position and
            ' drawn through fila(0) and fila(1).
            dtFechasTmp = dtFechas.Copy()
            ' Remaining sessions are the total minus every row that is not a CONSULTA (1) or a
            ' REVISION (11). For example, 10 sessions with 6 SESION, 1 INICIO and 2 CONSULTA rows
            ' leave 10 - 7 = 3.
            lblSesiones2.Text = numSesiones - (dtFechasTmp.Select("IDTIPAGECITA<>1 AND IDTIPAGECITA<>11").Length)
        End If
        DateNavigator1.ResumeLayout()
        DateNavigator1.Refresh()
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        'Si solo me preguntan las fechas no es necesario avisar si no quedan sesiones por establecer.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub TBtnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnAceptar.Click
        Try
            lblSesiones2.Text = numSesiones - (dtFechasTmp.Select("IDTIPAGECITA<>1 AND IDTIPAGECITA<>11").Length)

            ' The label text is compared with 0 under Option Strict Off. Saving needs exactly
            ' zero, so placing too many counting dates (a negative value) also blocks it.
            If lblSesiones2.Text = 0 Then 'Compruebo que no quedan sesiones por establecer.
                DialogResult = Windows.Forms.DialogResult.OK
                dtFechas = dtFechasTmp
                ' The filter is cleared because EditDateModified leaves a single-date filter on
                ' DefaultView. Without this, the caller would see only one row.
                dtFechas.DefaultView.RowFilter = ""
                dtFechas.DefaultView.Sort = "FECHA ASC"
                Close()
            Else
                MessageBox.Show("No se han establecido todas las sesiones", "Guardar calendario", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    'Al hacer click sobre el DevExpress DateNavigator1 se pueden seleccionar diferentes tipos de areas del calendario que 
    'producen acciones diferentes. En este caso el area de días, ya sea clicando sobre el día en si o sobre su tooltip, el area
    'mes y año muestra una vista de meses con los que poder hacer zoom sobre algún mes en concreto, se ha permitido borrar un
    'solo día clickando sobre él.
    'La variable selectionFinished se pone a false cuando se hace click sobre un día del calendario y vuelve a true al
    'terminar este método. La variable processingSelection se pone a true cuando se hace click fuera del área de días.
    'Solo se añade o se borra la fecha seleccionada cuando selectionFinished es true y processingSelection es false.
    Private Sub DateNavigator1_EditDateModified(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateNavigator1.EditDateModified
        Try
            If añadido Then Exit Sub
            If dtFechasTmp.Columns.Count = 0 Then Exit Sub
            If comprobarDiasProhibidos(DateNavigator1.Selection(0).DayOfWeek) Then Exit Sub

            If Not (selectionFinished = False OrElse processingSelection) Then
                dtFechasTmp.DefaultView.RowFilter = ""
                dtFechasTmp.DefaultView.RowFilter = "FECHA='" & DateNavigator1.Selection(0).Date & "'"
                ' This case means exactly one row on the date. A date holding two or more rows
                ' (drawn violet) falls to the add branch and gets one more row.
                If dtFechasTmp.DefaultView.Count = 1 Then 'El usuario desea borrar la fecha seleccionada
                    If btnRecepcionada.Checked Then
                        'Si el formulario está en modo marcar días de recepcionado pondremos a Recepcionado = True cualquier día de la tabla seleccionado
                        dtFechasTmp.DefaultView(0).Item("Recepcionada") = True
                    Else
                        dtFechasTmp.Rows.Remove(dtFechasTmp.DefaultView(0).Row)
                    End If
                Else 'Está Marcando para añadir alguna fecha al calendario
                    ' Values go in column order. A new row always starts with Recepcionada 0, even
                    ' when RECEPCIONADA is on. In that mode an empty date is still added rather
                    ' than flagged.
                    dtFechasTmp.Rows.Add(DateNavigator1.Selection(0).Date, tipoCita, idTipAgeCita, 0)
                End If
            End If
            ' This runs whether or not the date was applied, so the next click starts from a
            ' finished state.
            selectionFinished = True


        Catch ex As Exception
            MessageBox.Show(ex.Message, "DateNavigator1_EditDateModified", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    'Evento que reescribe la cara de un día del calendario. En función del tipo de cita que se quiera añadir, mostrará 
    'un color u otro en el calendario.
    Private Sub DateNavigator1_CustomDrawDayNumberCell(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventArgs) Handles DateNavigator1.CustomDrawDayNumberCell
        Try

            ' Disallowed weekdays are painted red and handled before the row loop. A saved date on
            ' such a day never shows its appointment colour.
            If comprobarDiasProhibidos(e.Date.DayOfWeek) Then
                e.Graphics.FillRectangle(Brushes.Red, e.Bounds)
                e.Graphics.DrawString(e.Date.Day.ToString(), e.Style.Font, Brushes.White, e.Bounds)
                e.Handled = True
                Exit Sub
            End If

            If dtFechasTmp.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim fila As System.Data.DataRow
            Dim tipo As String
            ' Every row on the date repaints the cell, so the last matching row sets the number
            ' colour. A day with no matching row is left to the default drawing.
            For Each fila In dtFechasTmp.Rows
                If e.Date = CType(fila(0), Date).Date Then
                    tipo = fila(1).ToString
                    If tipo = "CONSULTA" Then
                        If dtFechasTmp.Select("Fecha='" & e.Date & "'").Length > 1 Then
                            e.Graphics.FillRectangle(Brushes.Violet, e.Bounds)
                        Else
                            e.Graphics.FillRectangle(Brushes.PaleGreen, e.Bounds)
                        End If
                    ElseIf tipo = "SESION" Then
                        If dtFechasTmp.Select("Fecha='" & e.Date & "'").Length > 1 Then
                            e.Graphics.FillRectangle(Brushes.Violet, e.Bounds)
                        Else
                            e.Graphics.FillRectangle(Brushes.LightSteelBlue, e.Bounds)
                        End If
                    ElseIf tipo = "REVISION" Then
                        If dtFechasTmp.Select("Fecha='" & e.Date & "'").Length > 1 Then
                            e.Graphics.FillRectangle(Brushes.Violet, e.Bounds)
                        Else
                            e.Graphics.FillRectangle(Brushes.Aqua, e.Bounds)
                        End If
                    ElseIf tipo = "INICIO" Then
                        If dtFechasTmp.Select("Fecha='" & e.Date & "'").Length > 1 Then
                            e.Graphics.FillRectangle(Brushes.Violet, e.Bounds)
                        Else
                            e.Graphics.FillRectangle(Brushes.Orange, e.Bounds)
                        End If
                    ElseIf tipo = "FIN" Then
                        If dtFechasTmp.Select("Fecha='" & e.Date & "'").Length > 1 Then
                            e.Graphics.FillRectangle(Brushes.Violet, e.Bounds)
                        Else
                            e.Graphics.FillRectangle(Brushes.DarkGray, e.Bounds)
                        End If
                    End If
                    If Not CBool(fila("Recepcionada")) Then
                        'Si no está Recepcionada pongo el número del día en color blanco
                        e.Graphics.DrawString(e.Date.Day.ToString(), e.Style.Font, Brushes.White, e.Bounds)
                    Else
                        'Si está recepcionada pongo el número del día en color verde legible
                        e.Graphics.DrawString(e.Date.Day.ToString(), e.Style.Font, Brushes.Green, e.Bounds)
                    End If
                    e.Handled = True
                End If
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "DateNavigator1_CustomDrawDayNumberCell", MessageBoxButtons.OK)

        End Try
    End Sub

    Private Sub dateNavigator1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DateNavigator1.MouseDown
        Dim dateNav As DateNavigator = TryCast(sender, DateNavigator)
        ' Only a click on a day cell counts as a selection. Clicks on headers or the month/year
        ' area set processingSelection so the date change they cause is ignored.
        If dateNav.GetHitInfo(e.Location).InfoType = DevExpress.XtraEditors.Calendar.CalendarHitInfoType.Day Then
            selectionFinished = False
            processingSelection = False
        Else
            processingSelection = True
        End If
    End Sub

    Private Sub ControlBotones_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinTrat.Click, btnInicioTrar.Click, btnCS.Click, btnConsulta.Click, btnSesion.Click

        ' The tag is stored as-is while the Select uses its upper-case form, so tags must stay
        ' upper case to match what drawing expects. A tag not listed keeps the previous
        ' idTipAgeCita.
        tipoCita = CType(sender, Object).tag
        Select Case CType(sender, Object).tag.ToString().ToUpper()
            ' Codes 1 and 11 are the ones excluded from the remaining-sessions count.
            Case "CONSULTA"
                idTipAgeCita = 1
            Case "SESION"
                idTipAgeCita = 7
            Case "REVISION"
                idTipAgeCita = 11
            Case "INICIO"
                idTipAgeCita = 2
            Case "FIN"
                idTipAgeCita = 4
        End Select
    End Sub

    Private Sub btnBorrarTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarTodo.Click
        ' Clear keeps the columns, so the column check in EditDateModified still passes. After
        ' Load has copied the table, dtFechas keeps its rows until OK.
        dtFechasTmp.Clear() 'Borro todos los elementos del datatable
        lblSesiones2.Text = numSesiones 'Pongo el número de sesiones de nuevo al total de sesiones
        DateNavigator1.ResumeLayout()
        DateNavigator1.Refresh()
    End Sub

    ''' <summary>
    ''' Returns True when the weekday's flag from the constructor is False (dL = Monday through dD =
    ''' Sunday).
    ''' </summary>
    Private Function comprobarDiasProhibidos(ByVal pDiaComprobar As System.DayOfWeek) As Boolean
        Dim esProhibido As Boolean = False

        If (pDiaComprobar = DayOfWeek.Monday And Not dL) Or _
            (pDiaComprobar = DayOfWeek.Tuesday And Not dM) Or _
            (pDiaComprobar = DayOfWeek.Wednesday And Not dX) Or _
            (pDiaComprobar = DayOfWeek.Thursday And Not dJ) Or _
            (pDiaComprobar = DayOfWeek.Friday And Not dV) Or _
            (pDiaComprobar = DayOfWeek.Saturday And Not dS) Or _
            (pDiaComprobar = DayOfWeek.Sunday And Not dD) Then

            esProhibido = True

        End If

        Return esProhibido

    End Function

    Private Function comprobarSesionesRestantes() As Boolean
        Dim sigoAdelante As Boolean = True

        If dtFechasTmp.Rows.Count = numSesiones Then
            sigoAdelante = False
            processingSelection = True
            selectionFinished = True
            MessageBox.Show("Ya se han establecido todas las sesiones del tratamiento", "Comprobar sesiones", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        Return sigoAdelante

    End Function

    Private Sub btnRecepcionada_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRecepcionada.CheckedChanged
        'Dependiendo del estado del botón "Recepcionada", cuando se seleccionen 
        'días del calendario se mostrará el color verde en función del estado
        Recepcionada = btnRecepcionada.Checked
    End Sub

    Private Sub btnContar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSesionesRestantes.Click
        Try

            lblSesiones2.Text = numSesiones - (dtFechasTmp.Select("IDTIPAGECITA<>1 AND IDTIPAGECITA<>11").Length)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TBtnAceptar_Click", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

End Class
