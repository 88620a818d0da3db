' Lists the authorizations of one treatment in a grid and lets the user delete the focused one.
' Load fills the grid from the treatment id given to the constructor. The delete button first
' checks there are enough unconfirmed session appointments. Only then does eliminarAutorizacion
' remove the appointments and the authorization, adjust the treatment, raise Borrada and reload
' the grid through the same Load handler.
Imports NEGFichas.General
Imports NEGGeneral.General
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraEditors


Public Class frmVerAutorizaciones

    ''' <summary>
    ''' Set once by the constructor and used as the filter in every query here.
    ''' </summary>
    Dim idTratamiento As Integer
    Dim NGFicha As New NEGFichas.General
    Friend Borrada As Boolean ' una autorización borrada: quien la abrió vuelve a leer el tratamiento

    Public Sub New(ByVal pIdTratamiento As Integer)
        InitializeComponent()
        idTratamiento = pIdTratamiento
    End Sub


    Private Sub frmVerAutorizaciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The grid shows only this treatment's authorizations; each row keeps its
            ' idTraAutorizacion so the delete button can read it back.
            GCCitas.DataSource = NGFicha.EjecutarSelect("SELECT   idTraAutorizacion, " & _
                             "FechaAutorizacion, NumSesiones " & _
                             "FROM     TraAutorizacion " & _
                             "WHERE   (idTratamiento = " & idTratamiento & ") ", tipoAcceso.ficha)
            ' Column 0 is idTraAutorizacion: hidden from view but still readable by name from the
            ' focused row.
            GVCitas.Columns(0).Visible = False

            GVCitas.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub


   
    Private Sub btnEliminarAutorizacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarAutorizacion.Click
        Try
            Dim dtTemp As DataTable
            Dim totalTra As Integer

            ' With no focused row the cell value is Nothing, so this throws and the catch ends the
            ' handler with nothing deleted.
            totalTra = CInt(GVCitas.GetFocusedRowCellValue("NumSesiones").ToString)

            If GVCitas.GetFocusedRowCellValue("idTraAutorizacion").ToString <> "" Then
                If MsgBox("¿Esta seguro que desea eliminar la autorizacion?", MsgBoxStyle.YesNo, "Eliminar Autorizacion") = MsgBoxResult.Yes Then
                    dtTemp = New DataTable
                    ' Counts the same appointments eliminarAutorizacion deletes: types 2, 4 and 7
                    ' that are still unconfirmed, for this treatment only.
                    dtTemp = NGFicha.EjecutarSelect("SELECT   COUNT(*) AS Total " & _
                                "FROM     AgeCita " & _
                                "WHERE   (idTipAgecita = 2 " & _
                                " 	OR idTipAgecita = 4 " & _
                                " 	OR idTipAgecita = 7) " & _
                                "GROUP BY idTratamiento, Confirmar " & _
                                "HAVING   (idTratamiento = " & idTratamiento & ") " & _
                                " AND (Confirmar = 0) ", tipoAcceso.ficha)
                    ' The grouped query returns no row, not a zero count, when the treatment has
                    ' no unconfirmed appointments, so no row counts as zero.
                    ' Sessions may not exceed the unconfirmed appointments: 5 sessions against
                    ' 3 unconfirmed shows the message, 5 against 5 passes.
                    If totalTra > If(dtTemp.Rows.Count > 0, CInt(dtTemp.Rows(0)("Total").ToString), 0) Then
                        MsgBox("No tiene suficientes citas sin confirmar para poder eliminar la autorizacion." & vbCrLf & _
                          "  Si quiere eliminar está autorizacion, vaya a la agenda y quite la marca de CONFIRMADA a las citas que quiera eliminar", MsgBoxStyle.Information, "Autorizaciones")
                    Else
                        ' Passes the row's session count so exactly that many appointments are
                        ' removed and subtracted from the treatment.
                        eliminarAutorizacion(CInt(GVCitas.GetFocusedRowCellValue("idTraAutorizacion")), totalTra)
                    End If

                End If

            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub TBtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBtnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Borra la autorización, sus pNumSesiones últimas citas de sesión sin confirmar (y sus conceptos) y las
    ''' descuenta del tratamiento; como al añadirla, la cita FIN pasa a la última sesión que queda y la fecha de
    ''' fin del tratamiento a su última cita.
    ''' </summary>
    Private Sub eliminarAutorizacion(ByVal pidTraAutorizacion As Integer, ByVal pNumSesiones As Integer)
        Dim conexion As New DATConSQLServer.ConexionSQLSERVER
        conexion.AgregarParametro("id", idTratamiento)
        ' Newest first, so the loop below removes the latest unconfirmed sessions and keeps the
        ' earlier ones.
        Dim citas As DataTable = conexion.CargarDataTable("SELECT idAgeCita FROM AgeCita WHERE idTratamiento = @id AND idTipAgecita IN (2, 4, 7) AND Confirmar = 0 ORDER BY Fecha DESC", DATConSQLServer.ConexionSQLSERVER.tipoConsulta.SQL, DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
        ' Math.Min stops at the rows that exist: 5 sessions with 3 matching appointments deletes 3
        ' and leaves the loop without an index error.
        For i As Integer = 0 To Math.Min(pNumSesiones, citas.Rows.Count) - 1
            conexion.AgregarParametro("cita", citas.Rows(i)(0))
            ' Concepts go first so that no AgeConcepto row is left pointing at a deleted
            ' appointment.
            conexion.EjecutarSQL("DELETE FROM AgeConcepto WHERE idAgeCita = @cita; DELETE FROM AgeCita WHERE idAgeCita = @cita", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
        Next
        conexion.AgregarParametro("id", idTratamiento)
        conexion.AgregarParametro("num", pNumSesiones)
        conexion.AgregarParametro("aut", pidTraAutorizacion)
        ' Order matters: every type 4 is turned back into 7 before the latest remaining 7 is
        ' promoted to 4. FecFin is set last, so it reads the appointments as they are after the
        ' deletes.
        conexion.EjecutarSQL("UPDATE Tratamiento SET NumSesiones = NumSesiones - @num WHERE idTratamiento = @id; DELETE FROM TraAutorizacion WHERE idTraAutorizacion = @aut; " &
            "UPDATE AgeCita SET idTipAgecita = 7 WHERE idTratamiento = @id AND idTipAgecita = 4; UPDATE AgeCita SET idTipAgecita = 4 WHERE idTratamiento = @id AND idTipAgecita = 7 " &
            "AND Fecha IN (SELECT MAX(Fecha) FROM AgeCita WHERE idTratamiento = @id AND idTipAgecita = 7); " &
            "UPDATE Tratamiento SET FecFin = (SELECT MAX(Fecha) FROM AgeCita WHERE idTratamiento = @id) WHERE idTratamiento = @id", DATConSQLServer.ConexionSQLSERVER.tipoAcceso.D)
        ' Set only after the deletes and updates have run, so the caller rereads the treatment
        ' only when something changed.
        Borrada = True
        ' Calls the Load handler directly so the grid drops the deleted row.
        frmVerAutorizaciones_Load(Me, EventArgs.Empty)
    End Sub
End Class
