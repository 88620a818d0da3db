' Polls for appointments whose TV notice is marked as called, then shows each one's room type as
' Consulta and its appointment id as Ticket in a grid, newest notice first.
Imports System.Data.SqlClient
Imports NEGGeneralAdvGrid.Grid
Imports DevExpress.XtraGrid, DevExpress.XtraEditors, System.Drawing, DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base, DevExpress.XtraGrid.Columns, DevExpress.XtraGrid.Views.Grid
Imports NEGGeneralAdvGrid.SQL
Imports DevExpress.XtraGrid.Views.Printing
Public Class frmAvisosTV
    Dim NGSql As New NEGGeneralAdvGrid.SQL
    Private Sub CargarAvisos()
        ' Inner joins drop appointments lacking a patient, room type or notice row; each call
        ' replaces the grid's whole data source.
        GCCitas.DataSource = NGSql.EjecutarSelect("SELECT DESTIPSALA as Consulta ,AGECITA.IDAGECITA  as Ticket " & _
                "FROM AGECITA INNER JOIN   PACIENTE ON PACIENTE.IDPACIENTE=AGECITA.IDPACIENTE INNER JOIN " & _
                "  TIPSALA ON TIPSALA.IDTIPSALA=AGECITA.IDTIPSALA " & _
                "INNER JOIN   AVISOTV ON AVISOTV.IDAGECITA=AGECITA.IDAGECITA   WHERE(AVISOTV.LLAMADO = 1)  " & _
                "ORDER BY AVISOTV.IDAVISOTV DESC ", 0)
        ' Widths are refit after every reload because the row values change.
        GVCitas.BestFitColumns()
    End Sub

  
    ''' <summary>
    ''' Each tick rebuilds the list from scratch.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        CargarAvisos()
    End Sub
End Class
