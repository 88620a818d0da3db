' Lists treatments in a read-only grid for a date range and opens the treatment editing form to
' create or modify one. The filter is kept as an EXEC command string in NombreProc and reloaded
' through RefrescarGrid when the form loads, is activated, a search runs or a deletion finishes.
' Focusing a row copies its id and its invoiced and received flags into fields, and the modify and
' delete actions read those fields. Deletion is refused while the treatment is invoiced or
' received; otherwise its appointments, their concepts and the treatment row are removed.
Option Strict On

Imports NEGFichas
Imports System.Drawing.Drawing2D

Public Class frmCrearTratamientoTabla

#Region "Declaraciones"
    ''' <summary>
    ''' Holds the last editing form opened from this list; each create or modify replaces it, and
    ''' Activated brings it to the front.
    ''' </summary>
    Private frmCrearTratamiento As frmCrearTratamiento
    Private SQL As String = ""
    ''' <summary>
    ''' -1 means no treatment is selected; the modify and delete buttons check for it before doing
    ''' anything.
    ''' </summary>
    Private idTratamiento As Integer = -1
    Private facturado As Boolean = False
    Private recepcionado As Boolean = False

    Private ngFicha As General = New General
#End Region

    ''' <summary>
    ''' Reloads the grid on every activation, so changes saved in the editing form show up when the
    ''' user returns to this list.
    ''' </summary>
    Private Sub frmCrearTratamientoTabla_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not Me.frmCrearTratamiento Is Nothing Then
            Me.frmCrearTratamiento.BringToFront()
        End If
        RefrescarGrid()
    End Sub

    Private Sub frmCrearTratamientoTabla_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim ngFicha As General = New General

        Me.tipoPantalla = PREEjecutarAccionAdvGrid.frmEjecutarAccionAdvGrid.enumTipoPantalla.frmDetalleActualizarCitas

        Me.ControlAlmacen = False

        ' Cells cannot be edited in place; changes are made through the editing form opened by
        ' double-click or the modify button.
        Me.GV.OptionsBehavior.Editable = False

        ' Each picker moves six months from its starting value, so two pickers that start on the
        ' same day give a one-year window centred on that day.
        Me.dtFecIni.Value = Me.dtFecIni.Value.AddMonths(-6)
        Me.dtFecFin.Value = Me.dtFecFin.Value.AddMonths(6)
        ' The dates use the invariant culture and an ISO pattern with a literal T, so the text
        ' sent to the server does not depend on the machine's regional settings.
        Me.NombreProc = "EXEC CrearTratamientoTabla '" & Me.dtFecIni.Value.ToString("yyyy-MM-dd'T'HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "','" & Me.dtFecFin.Value.ToString("yyyy-MM-dd'T'HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
        ' The first load runs before the format conditions below look up the Recepcionada and
        ' Facturada columns by name.
        RefrescarGrid()

        ' Rows whose Recepcionada value equals 1 get an orange-to-white vertical gradient; the
        ' next condition does the same in red for Facturada.
        Dim fcFac As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        GV.FormatConditions.Add(fcFac)
        fcFac.Column = GV.Columns("Recepcionada")
        fcFac.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        fcFac.Appearance.GradientMode = LinearGradientMode.Vertical
        fcFac.Value1 = 1
        fcFac.Appearance.BackColor = Color.Orange
        fcFac.Appearance.BackColor2 = Color.White
        fcFac.ApplyToRow = True

        fcFac = New DevExpress.XtraGrid.StyleFormatCondition
        GV.FormatConditions.Add(fcFac)
        fcFac.Column = GV.Columns("Facturada")
        fcFac.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        fcFac.Appearance.GradientMode = LinearGradientMode.Vertical
        fcFac.Value1 = 1
        fcFac.Appearance.BackColor = Color.Red
        fcFac.Appearance.BackColor2 = Color.White
        fcFac.ApplyToRow = True

    End Sub

    Private Sub GV_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GV.DoubleClick
        modificarTratamiento()
    End Sub

    Private Sub GV_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GV.FocusedRowChanged
        ' Without a focused row, or when the id cell is DBNull, the selection falls back to -1.
        Dim valorId As Object = GV.GetRowCellValue(GV.FocusedRowHandle, "idTratamiento")
        If valorId Is Nothing OrElse IsDBNull(valorId) Then
            idTratamiento = -1
        Else
            idTratamiento = CInt(valorId)
        End If
        ' Without a focused row the cell value is Nothing, and CBool turns it into False.
        facturado = CBool(GV.GetRowCellValue(GV.FocusedRowHandle, "Facturada"))
        recepcionado = CBool(GV.GetRowCellValue(GV.FocusedRowHandle, "Recepcionada"))
    End Sub

    Private Sub btnCrearTratamiento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCrearTratamiento.Click
        Try
            ' Passes -1 as the id, the same value this list uses to mean no treatment.
            Me.frmCrearTratamiento = New frmCrearTratamiento(-1, True, False) 'relacionando con el constructor sobrecargado
            Me.frmCrearTratamiento.WindowState = FormWindowState.Normal
            Me.frmCrearTratamiento.StartPosition = FormStartPosition.Manual
            ' Opens the editor at the same size as this list, inside the same MDI parent.
            Me.frmCrearTratamiento.Height = Me.Height
            Me.frmCrearTratamiento.Width = Me.Width
            Me.frmCrearTratamiento.MdiParent = Me.MdiParent
            Me.frmCrearTratamiento.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GV_DoubleClick", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If idTratamiento = -1 Then
            MessageBox.Show("Debe seleccionar un tratamiento para poder modificarlo", "Modificar tratamiento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        modificarTratamiento()
    End Sub

    Private Sub modificarTratamiento()
        Try
            ' Passes the selected id and its invoiced flag, so the editor learns whether the
            ' treatment has been invoiced.
            Me.frmCrearTratamiento = New frmCrearTratamiento(idTratamiento, False, facturado) 'relacionando con el constructor sobrecargado
            Me.frmCrearTratamiento.WindowState = FormWindowState.Normal
            Me.frmCrearTratamiento.StartPosition = FormStartPosition.Manual
            Me.frmCrearTratamiento.Height = Me.Height
            Me.frmCrearTratamiento.Width = Me.Width
            Me.frmCrearTratamiento.MdiParent = Me.MdiParent
            Me.frmCrearTratamiento.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "modificarTratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TBtnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBtnEliminar.Click
        If idTratamiento = -1 Then
            MessageBox.Show("Debe seleccionar un tratamiento para poder eliminarlo", "Eliminar tratamiento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The invoiced check comes first, so a treatment that is both invoiced and received
        ' reports only the invoiced count.
        If facturado = True Then
            ' 'NO DEJO BORRAR, SI ESTA FACTURADA 
            SQL = " SELECT  COUNT(*) " & _
                " FROM AgeCita INNER JOIN " & _
                "      AgeConcepto ON AgeCita.idAgeCita = AgeConcepto.idAgecita " & _
                " WHERE (AgeCita.idTratamiento = " & idTratamiento & ") AND (AgeConcepto.idFaVenta IS NOT NULL)"
            ' The query counts joined appointment and concept rows that have a sale id. The single
            ' value in the first cell becomes the number in the message.
            Dim citasFacturadas As Integer = CInt(ngFicha.EjecutarSelect(SQL, NEGGeneral.General.tipoAcceso.Normal).Rows(0).Item(0))

            MessageBox.Show("Este tratamiento no se puede eliminar porque " & vbCrLf & _
            "tiene " & citasFacturadas & " citas facturadas.", "Eliminar tratamiento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf recepcionado = True Then
            ' Counts the treatment's appointments marked Recepcionada=1 for the message.
            SQL = " SELECT  COUNT(*) " & _
                " FROM AgeCita " & _
                " WHERE AgeCita.idTratamiento = " & idTratamiento & " AND Recepcionada=1"
            Dim citasFacturadas As Integer = CInt(ngFicha.EjecutarSelect(SQL, NEGGeneral.General.tipoAcceso.Normal).Rows(0).Item(0))

            MessageBox.Show("Este tratamiento no se puede eliminar porque " & vbCrLf & _
            "tiene " & citasFacturadas & " citas recepcionadas.", "Eliminar tratamiento", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            If MessageBox.Show("Se va a eliminar el tratamiento y todas sus citas vinculadas." & vbCrLf & vbCrLf & _
                               "¿Desea continuar?", "Eliminar tratamiento", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                ' Sus citas y los conceptos de ellas se van con el tratamiento.
                Dim conexion As New DATConSQLServer.ConexionSQLSERVER
                conexion.AgregarParametro("id", idTratamiento)
                ' Deletes the concepts first and then the appointments, in one batch that passes
                ' the id as the @id parameter. Both run before the treatment row is deleted, so no
                ' concept or appointment is left referring to it.
                conexion.EjecutarSQL("DELETE FROM AgeConcepto WHERE idAgeCita IN (SELECT idAgeCita FROM AgeCita WHERE idTratamiento = @id); DELETE FROM AgeCita WHERE idTratamiento = @id", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
                SQL = "DELETE FROM TRATAMIENTO WHERE IDTRATAMIENTO=" & idTratamiento & ""
                ngFicha.EjecutarSQL(SQL, NEGGeneral.General.tipoAcceso.Normal)
                MessageBox.Show("El tratamiento se ha eliminado correctamente", "Eliminar tratamiento", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloads the grid so the deleted treatment no longer appears or stays focused.
                RefrescarGrid()
            End If
        End If
    End Sub

#Region " Evendos que realizan Acciones"
    Private Sub btnBuscarTratamientos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuscarTratamientos.Click
        ' Builds the filter the same way as Load, but from whatever dates the user has chosen.
        Me.NombreProc = "EXEC CrearTratamientoTabla '" & Me.dtFecIni.Value.ToString("yyyy-MM-dd'T'HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "','" & Me.dtFecFin.Value.ToString("yyyy-MM-dd'T'HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
        RefrescarGrid()
    End Sub
    Private Sub btnTodos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTodos.Click
        ' Uses fixed bounds wide enough to list treatments from every period.
        Me.NombreProc = "EXEC CrearTratamientoTabla '01/01/1900','01/01/2070'"
        RefrescarGrid()
    End Sub
#End Region

End Class
