' Part of a Windows Forms form: it declares the designer-managed controls and the form's private
' state fields, and overrides Dispose so the designer's component container is released before the
' base form's own cleanup. The controls are WithEvents fields, which lets methods bind to their
' events with Handles clauses.
Imports NEGFichas
Imports NEGGeneral
Imports CLPTextBox
Imports CLPComboBox
Imports NEGPacientes

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCita
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), not during
            ' finalization, and the field can be Nothing when the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnTelefono As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblNumVisitas As CLPLabel.LabelEx
    Friend WithEvents LabelEx13 As CLPLabel.LabelEx
    Friend WithEvents PanelFenlaro As System.Windows.Forms.Panel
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

#Region " Declaraciones"
    ''' <summary>
    ''' Fields are per form instance; until assigned, the String fields are Nothing and the Integer
    ''' fields are 0.
    ''' </summary>
    Private cadenaSQL As String
    Private estado As tipEstado
    Private Fecha As String
    Private idPersonal As Integer
    Private botonPulsado As String

    Private INTERVALOSEXTENDER As Integer
    Private INTERVALOMIN As Integer

    ''' <summary>
    ''' These times are held as strings, so any time arithmetic on them needs parsing first.
    ''' </summary>
    Private horaIniAuto As String
    Private horaFinAuto As String

    Private idUsuario As Integer
#End Region

End Class
