' Partial form class holding the designer-managed disposal logic, the control fields declared with
' WithEvents, and private integer and string fields that the class's other methods share as state.
' Dispose releases the components container before handing off to the base form, and the declared
' fields keep their default values until other code assigns them.
Imports System.Data.SqlClient

Imports PREHerramientaDiseñoAdvGrid
Imports PREHerramientaVerColumnasAdvGrid
Imports PREHerramientaBuscarAG

Imports CLPTextBox.TextBoxEx
Imports CLPDateTimePicker.DateTimePickerEx
Imports CLPComboBox.ComboBoxEx

Imports DevExpress.XtraGrid.Views.BandedGrid

Imports PREAgendaMedicoHC.frmBuscaDiagnostico
Imports PREFormTablaTipo.frmDetalle


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEpiClinico
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Form.Dispose run even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing is True) and
            ' only when a container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles clauses in the class attach to
    ''' whichever control is currently assigned, and assigning a new control moves those handlers to
    ''' it.
    ''' </summary>
    Friend WithEvents TextBoxEx10 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx38 As CLPLabel.LabelEx
    Friend WithEvents TextBoxEx11 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx39 As CLPLabel.LabelEx
    Friend WithEvents ComboBoxEx1 As CLPComboBox.ComboBoxEx
    Friend WithEvents DateTimePickerEx2 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx40 As CLPLabel.LabelEx
    Friend WithEvents LabelEx41 As CLPLabel.LabelEx
    Friend WithEvents ComboBoxEx2 As CLPComboBox.ComboBoxEx
    Friend WithEvents TextBoxEx12 As CLPTextBox.TextBoxEx
    Friend WithEvents TextBoxEx13 As CLPTextBox.TextBoxEx
    Friend WithEvents TextBoxEx14 As CLPTextBox.TextBoxEx
    Friend WithEvents UiTabPage4 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents txtTraInfoPaciente As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx42 As CLPLabel.LabelEx
    Friend WithEvents btnGuardarySeguir As System.Windows.Forms.Button
    Friend WithEvents LabelEx43 As CLPLabel.LabelEx
    Friend WithEvents txtTraOrdenDispensacion As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx18 As CLPLabel.LabelEx
    Friend WithEvents txtTraNumEnvases As CLPTextBox.TextBoxEx
    Friend WithEvents chkImprimirAlGuardar As CLPCheckBox.CheckBoxEx
    Friend WithEvents btnImpReceta As System.Windows.Forms.Button
    Friend WithEvents chkVistaPrevia As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkImprimirTodas As CLPCheckBox.CheckBoxEx
    Friend WithEvents btnHistoriaDigital As System.Windows.Forms.Button

#Region "Declaraciones"
    ''' <summary>
    ''' These Integer fields start at 0 until assigned, so reading one before it is set yields 0.
    ''' </summary>
    Private idHC, idHCEpisodio, idTipEspMed, idPersonal As Integer
    Private Personal As String

    ''' <summary>
    ''' These String fields start as Nothing until assigned.
    ''' </summary>
    Private STRSql, TablaActual As String

    ''' <summary>
    ''' These identifiers also start at 0 until assigned.
    ''' </summary>
    Private idHCEpiEvolucion, idHCEpiTratamiento, idHCEpiDiagnostico As Integer

#End Region

End Class
