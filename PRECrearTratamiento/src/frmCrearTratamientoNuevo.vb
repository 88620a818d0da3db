' Holds the designer-generated half of the treatment-creation form. It declares the form's
' controls, the state fields for the treatment being built, and the Dispose override that releases
' the component container before the base form. Controls are declared WithEvents so that Handles
' clauses can bind to their events. The other fields are plain class-level variables with no
' initializers, so each one starts at its type's default value.
Imports NEGFichas.General
Imports PREEjecutarAccionAdvGrid.AccionesEspeciales
Imports NEGGeneral.Funciones
Imports NEGGeneral.MaestroContadores
Imports NEGGeneral.Registro
Imports NEGGeneral.MaestroEntidades
Imports NEGGeneral.EntidadesAnexas
Imports NEGGeneral.EpisodiosClinicos
Imports NEGGeneral.Idiomas
Imports NEGGeneral.CentroTrabajo
Imports NEGFichas
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Data.UnboundExpressionEditor.Parsing.Express

Imports NEGGeneral.Fichas
Imports NEGGeneral.CitasPaciente


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCrearTratamientoNuevo
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Tooltip controller from DevExpress, kept as a field so its appearance and behaviour can be
    ''' set in one place for the form's DevExpress editors.
    ''' </summary>
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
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
    Friend WithEvents TextBoxEx1 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx61 As CLPLabel.LabelEx
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' GCCitas is the grid control, and GVCitas and LV are views it can display. Only one view is
    ''' shown at a time, so code reading rows must use the view that is currently active.
    ''' </summary>
    Friend WithEvents GCCitas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GVCitas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LV As DevExpress.XtraGrid.Views.Layout.LayoutView

    ''' <summary>
    ''' Being Public, this table can be read or replaced from outside the form. It is Nothing until
    ''' some code assigns it.
    ''' </summary>
    Public dtFechas As DataTable  'Tabla para mantener las Fechas de las Citas del Tratamiento

    Dim NumOficial As String
    Dim NegFicha As NEGFichas.General

    'Codigo de la configuracion de la ventana
    Dim idCfgContador As Integer
    Dim idCfgCampo As Integer

    ''' <summary>
    ''' Both strings are Nothing until assigned, so anything that concatenates or executes them must
    ''' run after they are set.
    ''' </summary>
    Dim SQL As String
    Dim tabla As String

    Dim idTipIVA As Integer 'Codigo del IVA seleccionado

    ''' <summary>
    ''' These Integer identifiers all start at 0 until the form assigns them.
    ''' </summary>
    Dim idEntidad As Integer
    Dim idPaciente As Integer
    Dim idConcepto As Integer
    Dim idMedico As Integer
    Dim idFisio As Integer
    Dim idEpClinico As Integer
    Dim idRlEntCnt As Integer

    Dim hL As String
    Dim hM As String
    Dim hX As String
    Dim hJ As String
    Dim hV As String
    Dim hS As String
    Dim hD As String

    Dim idTratamiento As Integer 'Codigo del tratamiento que se está creando

    ''' <summary>
    ''' Defaults to False, so the form behaves as if it is not creating a new treatment until this
    ''' flag is set.
    ''' </summary>
    Dim NuevoTratamiento As Boolean

    Dim estado As enumEstado 'Registro Seleccionado habilita estado=1 si  no estado=2

    ''' <summary>
    ''' Starts False. Checking it lets event handlers that fire while controls are first filled tell
    ''' initial loading apart from user edits.
    ''' </summary>
    Dim pantallaCargada As Boolean 'si ya se ha cargado la pantalla

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that the base Dispose runs even if disposing the container
        ' throws.
        Try
            ' The container is disposed only on explicit disposal. It can be Nothing when no
            ' designer component needed a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call releases the window handle and the child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
