' Declares the controls, business-layer objects and flags of a record form derived from
' PREFormFicha.FormFicha, as one part of a partial class whose layout is built by
' InitializeComponent. The constructor must run InitializeComponent before any WithEvents field
' holds a control. Dispose releases the designer's component container and then hands off to the
' base form. The business objects and the two Boolean flags are fields shared by every member of
' the class.
Imports NEGFichas
Imports NEGGeneral
Imports NEGEmpresa
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Empresa_F_General
    Inherits PREFormFicha.FormFicha

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field stays Nothing until InitializeComponent assigns it, so any Handles
    ''' clause takes effect only from then on.
    ''' </summary>
    Friend WithEvents txtemplogo_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtemplogo_0 As CLPTextBox.TextBoxEx
    Friend WithEvents UiTabPage7 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LabelEx29 As CLPLabel.LabelEx
    Friend WithEvents LabelEx28 As CLPLabel.LabelEx
    Friend WithEvents LabelEx27 As CLPLabel.LabelEx
    Friend WithEvents LabelEx26 As CLPLabel.LabelEx
    Friend WithEvents LabelEx25 As CLPLabel.LabelEx
    Friend WithEvents txtempcontabilidad_6 As CLPTextBox.TextBoxEx
    Friend WithEvents txtempcontabilidad_5 As CLPTextBox.TextBoxEx
    Friend WithEvents txtempcontabilidad_4 As CLPTextBox.TextBoxEx
    Friend WithEvents txtempcontabilidad_3 As CLPTextBox.TextBoxEx
    Friend WithEvents txtempcontabilidad_2 As CLPTextBox.TextBoxEx
    Friend WithEvents txtempcontabilidad_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtempcontabilidad_0 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx33 As CLPLabel.LabelEx
    Friend WithEvents LabelEx32 As CLPLabel.LabelEx
    Friend WithEvents LabelEx31 As CLPLabel.LabelEx
    Friend WithEvents LabelEx30 As CLPLabel.LabelEx
    Friend WithEvents chkempsede_7 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkempsede_6 As CLPCheckBox.CheckBoxEx
    Friend WithEvents txtempsede_5 As CLPTextBox.TextBoxEx
    Friend WithEvents txtempsede_4 As CLPTextBox.TextBoxEx
    Friend WithEvents txtempsede_3 As CLPTextBox.TextBoxEx
    Friend WithEvents txtempsede_2 As CLPTextBox.TextBoxEx
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents BtnRuta As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents LabelEx35 As CLPLabel.LabelEx
    Friend WithEvents LabelEx34 As CLPLabel.LabelEx
    Friend WithEvents LabelEx24 As CLPLabel.LabelEx
    Friend WithEvents BtnRuta2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LabelEx36 As CLPLabel.LabelEx
    Friend WithEvents txtempcontabilidad_7 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx40 As CLPLabel.LabelEx
    Friend WithEvents LabelEx39 As CLPLabel.LabelEx
    Friend WithEvents LabelEx38 As CLPLabel.LabelEx
    Friend WithEvents LabelEx37 As CLPLabel.LabelEx
    Friend WithEvents txtempcontabilidad_11 As CLPTextBox.TextBoxEx
    Friend WithEvents txtempcontabilidad_10 As CLPTextBox.TextBoxEx
    Friend WithEvents txtempcontabilidad_9 As CLPTextBox.TextBoxEx
    Friend WithEvents txtempcontabilidad_8 As CLPTextBox.TextBoxEx
    Friend WithEvents chkempanexo_7 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkempanexo_8 As CLPCheckBox.CheckBoxEx
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents LabelEx41 As CLPLabel.LabelEx

    Dim NGFichas As New NEGFichas.General
    Dim NEGGeneral As New NEGGeneral.General
    ''' <summary>
    ''' ultimoBoton starts as a new button that is never added to the form, so reading it never
    ''' meets Nothing.
    ''' </summary>
    Private ultimoBoton As New ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' NGEmpresa has no New, so it stays Nothing until it is assigned; any member call on it before
    ''' that throws NullReferenceException.
    ''' </summary>
    Dim NGEmpresa As NEGEmpresa.General
    ''' <summary>
    ''' Both flags start True for every new instance of the form.
    ''' </summary>
    Dim ValidarCabecera As Boolean = True
    Dim validarCuenta As Boolean = True

    ''' <summary>
    ''' InitializeComponent comes first so that every control exists before any other code runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when no container-owned component was created, and managed parts
        ' are released only when disposing is True, not on the finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the form's own handle and
        ' controls are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
