Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEtiquetas
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even when disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbentfacturable_1 As CLPComboBox.ComboBoxEx

    Private NGSQL As New NEGFichas.General

    Private cadenaSQL As String
    Private idPaciente As Integer

    Dim PosEti, PosFinEti As Integer

    Dim idCfgCampo, idCfgCampoRel As Integer
End Class
