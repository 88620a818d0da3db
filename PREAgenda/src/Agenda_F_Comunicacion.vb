' Declares the controls of a Windows Forms window built from split containers, two Krypton
' navigators with pages, C1 TrueDBGrid grids, date pickers, text boxes, a combo box, a numeric
' spinner and a DevExpress memo editor, along with a few private state fields and one public flag.
' Dispose releases the designer's component container before handing off to the base form, so
' components owned by that container are freed together with the window. The rest of the partial
' class holds the form's behaviour.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data
Imports System.Data.OleDb
Imports System.Globalization.DateTimeFormatInfo
Imports System.Runtime.InteropServices
Imports System.Security.Permissions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Agenda_F_Comunicacion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's Dispose still runs if disposing the container
        ' throws.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True), not on
            ' the finalizer path, and only when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call releases the window handle and child controls, so it must run last.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any handler in the partial class with a Handles clause
    ''' naming one of them is detached and reattached whenever that field is reassigned.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents KrNavAgenda As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents KrPageMensaje As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KrPageInvolucrados As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents txtEnviadoPor As CLPTextBox.TextBoxEx
    Friend WithEvents dt_4 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents dt_3 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx3 As CLPLabel.LabelEx
    Friend WithEvents LabelEx1 As CLPLabel.LabelEx
    Friend WithEvents TDBGInvolucradas As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents LblNombre As System.Windows.Forms.Label
    ''' <summary>
    ''' This navigator holds one page per category of related records, and each page hosts its own
    ''' grid.
    ''' </summary>
    Friend WithEvents KrNavigatorInvolucrados As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents KrPersonal As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KrResidente As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents TDBGridPersonal As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents KrCliente As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents TDBGridClientes As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents BntRelaciones As Janus.Windows.ButtonBar.ButtonBar
    Friend WithEvents LabelEx5 As CLPLabel.LabelEx
    Friend WithEvents text_2 As CLPTextBox.TextBoxEx
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents TDBGPrueba As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents text_0 As CLPTextBox.TextBoxEx
    Friend WithEvents text_6 As CLPTextBox.TextBoxEx
    Friend WithEvents text_5 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx4 As CLPLabel.LabelEx
    Friend WithEvents KrProyecto As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KrProveedor As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents TDBGridProyectos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents TDBGridProveedores As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents TDBGridResidentes As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents cmbTipoCita As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx6 As CLPLabel.LabelEx
    Friend WithEvents txtUbicacion As CLPTextBox.TextBoxEx
    Friend WithEvents txtAsunto As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx8 As CLPLabel.LabelEx
    Friend WithEvents LabelEx7 As CLPLabel.LabelEx
    Friend WithEvents LabelEx10 As CLPLabel.LabelEx
    Friend WithEvents LabelEx9 As CLPLabel.LabelEx
    Friend WithEvents dtFecFin As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents dtFecInicio As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents txtAntelacion As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelEx11 As CLPLabel.LabelEx
    Friend WithEvents text_1 As DevExpress.XtraEditors.MemoEdit

#Region "Declaracion de variables"

    ''' <summary>
    ''' These state fields are private, so only code in this class can change them.
    ''' </summary>
    Private IdAgendaActual As Integer
    Private Propietario As Boolean
    ''' <summary>
    ''' Nuevo is the only public state field, so code outside the form can read or set it.
    ''' </summary>
    Public Nuevo As Boolean
    Private nomPersonal As String
    Private idUsuAge As Integer
    Private aplicacion As String

#End Region
End Class
