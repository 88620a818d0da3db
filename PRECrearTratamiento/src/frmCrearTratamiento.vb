' Declares part of a Windows Forms form: its disposal logic, the third-party and custom controls
' it holds as fields, and a block of private state fields. Dispose releases the designer's
' component container and then the base Form. The controls are declared Friend WithEvents, so
' handlers in any part of the class can bind to their events with Handles clauses. The state
' fields have no initializers, so integers start at zero, strings and object references start as
' Nothing, and booleans start as False until other code assigns them.
Imports NEGFichas
Imports PREEjecutarAccionAdvGrid
Imports System.Data.SqlClient
Imports CLDatos.CConexion
Imports CLDatos
Imports PREHerramientaBuscarAG
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCrearTratamiento
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base disposal runs even if disposing the component container
        ' throws.
        Try
            ' disposing is False when the call comes from finalization, and then managed
            ' components must not be touched. The Nothing check covers a form whose container was
            ' never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs on every path, so the window handle and the child controls are released whether
            ' or not the container was disposed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Because the field is WithEvents, assigning a different button to it moves any Handles-bound
    ''' handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents btnVincularEntidad As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents UiTabPage6 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents txtNumHCEntidad As CLPTextBox.TextBoxEx
    Friend WithEvents txtPacienteEntidad As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx19 As CLPLabel.LabelEx
    Friend WithEvents LabelEx20 As CLPLabel.LabelEx
    Friend WithEvents btnBuscarTodosPacientes As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx53 As CLPLabel.LabelEx
    Friend WithEvents LabelEx54 As CLPLabel.LabelEx
    Friend WithEvents dtFecFinEntidad As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents dtFecIniEntidad As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx52 As CLPLabel.LabelEx
    Friend WithEvents txtNumTarjeta As CLPTextBox.TextBoxEx
    Friend WithEvents txtidPacienteEntidad As CLPTextBox.TextBoxEx
    Friend WithEvents gbPacAnexo As System.Windows.Forms.GroupBox
    Friend WithEvents txtLetraVincular As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx58 As CLPLabel.LabelEx
    Friend WithEvents cmbTipIdentificadorVincular As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx59 As CLPLabel.LabelEx
    Friend WithEvents LabelEx60 As CLPLabel.LabelEx
    Friend WithEvents txtNumIdentificVincular As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx56 As CLPLabel.LabelEx
    Friend WithEvents LabelEx57 As CLPLabel.LabelEx
    Friend WithEvents txtCIPVincular As CLPTextBox.TextBoxEx
    Friend WithEvents txtNumSSVincular As CLPTextBox.TextBoxEx
    Friend WithEvents txtidPacAnexo As CLPTextBox.TextBoxEx
    Friend WithEvents btnSoloSesiones As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx55 As CLPLabel.LabelEx
    Friend WithEvents LabelEx36 As CLPLabel.LabelEx
    Friend WithEvents dtFechaAH As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents dtFechaIQ As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents btnAñadirSesiones As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtAñadirSesiones As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx61 As CLPLabel.LabelEx
    Friend WithEvents LabelEx62 As CLPLabel.LabelEx
    Friend WithEvents dtAutSesiones As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx63 As CLPLabel.LabelEx
    Friend WithEvents btnVerAutorizaciones As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LV As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents KryptonBorderEdge2 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents KryptonBorderEdge1 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents LabelEx64 As CLPLabel.LabelEx
    Friend WithEvents grNuevoTratamiento As System.Windows.Forms.GroupBox
    Friend WithEvents cmbTipTratamientoRHB As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx65 As CLPLabel.LabelEx
    Friend WithEvents txtTiempoTratRHB As CLPTextBox.TextBoxEx
    Friend WithEvents btnCancelarTratamiento As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNuevoTratamiento As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx66 As CLPLabel.LabelEx
    Friend WithEvents btnAceptarTratamiento As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnEliminarTratamiento As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnGuardarySeguir As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtObservacionesTratamiento As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx67 As CLPLabel.LabelEx

#Region "Declaraciones"
    ''' <summary>
    ''' Unlike the other state fields, this one is Public, so outside code can read or replace the
    ''' table. It is Nothing until something assigns it.
    ''' </summary>
    Public dtFechas As DataTable

    Private NumOficial As String
    ''' <summary>
    ''' Holds a reference of type General that stays Nothing until it is assigned. Any member call
    ''' made before that assignment raises a NullReferenceException.
    ''' </summary>
    Private NegFicha As General
    Private idCfgContador As Integer
    Private idCfgCampo As Integer
    Private SQL As String
    Private tabla As String
    Private idTipIVA As Integer
    ''' <summary>
    ''' Identifier fields like this one default to 0 on construction. Code that reads them cannot
    ''' tell "not yet set" apart from a real id of 0.
    ''' </summary>
    Private idEntidad As Integer
    Private idPaciente As Integer
    Private idConcepto As Integer
    Private idMedico As Integer
    Private idFisio As Integer
    Private idEpClinico As Integer
    Private idRlEntCnt As Integer
    Private hL As String
    Private hM As String
    Private hX As String
    Private hJ As String
    Private hV As String
    Private hS As String
    Private hD As String
    Private idTratamiento As Integer
    Private NuevoTratamiento As Boolean
    ''' <summary>
    ''' An enum field with no initializer starts at the enumEstado member whose value is 0, not
    ''' necessarily the first member listed.
    ''' </summary>
    Private estado As enumEstado
    ''' <summary>
    ''' Starts False on construction and keeps that value until other code sets it.
    ''' </summary>
    Private pantallaCargada As Boolean
#End Region
End Class
