' Declares a Windows Forms form built from a month calendar, nested split containers, a button bar
' and a context menu, along with private string and integer fields that hold its working state.
' The Dispose override releases the designer's component container before the base form cleans up.
Imports System.Globalization
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Agenda_T_Comunicacion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's disposal still runs if releasing the
        ' components throws.
        Try
            ' Components are released only on explicit disposal, not from the finalizer, and only
            ' when the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents Calendario As Pabo.Calendar.MonthCalendar
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents DateItem1 As Pabo.Calendar.DateItem
    Friend WithEvents BntRelaciones As Janus.Windows.ButtonBar.ButtonBar
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' These state fields start as Nothing or 0 until code assigns them.
    ''' </summary>
    Private aplicacion As String
    Private fecInicioCita As String
    Private fecFinCita As String
    Private DiaActual As String
    Private IdUsuarioAgenda As Integer
    Private IdPersonalAgenda As Integer
    Private IdCitaActual As Integer
    Private idCitaCopiar As Integer
    Private idNuevoAgeDiario As Integer
    Private cadenaSQL As String

End Class
