' Declares the designer-managed half of the frmCita Windows Forms form: its controls, held as
' WithEvents fields, and the private state fields used by the rest of the class. It also overrides
' Dispose so that the designer's component container is released along with the form.
#Region "Importaciones"
Imports NEGGeneral
Imports NEGAgendaMedico
Imports NEGHistoria
Imports NEGAutenticacion
Imports NEGGestionPaciente
Imports CLPTextBox
Imports CLPDateTimePicker
Imports CLPLabel
Imports CLPComboBox
Imports CLPCheckBox
Imports NEGPaciente.Paciente
Imports ComponentFactory.Krypton.Toolkit
Imports System.Runtime.InteropServices
Imports System.Text.ASCIIEncoding
Imports NEGFichero.NEGFichero
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCita
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form cleanup still runs even if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing True), not
            ' during finalization; the Nothing check covers a form where no container was ever
            ' created.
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
    ''' Declaring controls WithEvents lets Handles clauses elsewhere in the class bind to them, and
    ''' assigning a new instance to a field moves those handlers to it automatically.
    ''' </summary>
    Friend WithEvents PanelFremap As System.Windows.Forms.Panel
    Friend WithEvents cmbTipSituacionLaboral As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx14 As CLPLabel.LabelEx
    Friend WithEvents TextBoxEx1 As CLPTextBox.TextBoxEx
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx15 As CLPLabel.LabelEx
    Friend WithEvents TextBoxEx2 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx16 As CLPLabel.LabelEx
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblPropuestaCita As CLPLabel.LabelEx
    Friend WithEvents rbCopagoNo As System.Windows.Forms.RadioButton
    Friend WithEvents rbCopagoSi As System.Windows.Forms.RadioButton
    Friend WithEvents txtTarjeta As CLPTextBox.TextBoxEx
    Friend WithEvents gbDocumentos As System.Windows.Forms.GroupBox
    Friend WithEvents cmbTipDocEntidad As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx21 As CLPLabel.LabelEx
    Friend WithEvents cmdVerDocumento As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents cmbDocumentosEntidad As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx20 As CLPLabel.LabelEx
    Friend WithEvents btnNewBuscarPaciente As ComponentFactory.Krypton.Toolkit.KryptonButton

    ''' <summary>
    ''' These fields start as Nothing for the Strings and zero for the Integers and the tipEstado
    ''' value until other code in the class assigns them.
    ''' </summary>
    Private cadenaSQL As String
    Private estado As tipEstado
    Private Fecha As String
    Private idPersonal As Integer
    Private botonPulsado As String
    Private INTERVALOSEXTENDER As Integer
    Private INTERVALOMIN As Integer
    Private horaIniAuto As String
    Private horaFinAuto As String
    Private idUsuario As Integer

End Class
