' Declares part of a form class, derived from FormFicha, that holds control fields (labels, text
' boxes, combo boxes, date pickers, a check box, shapes and two tab pages) plus three
' business-layer objects, a flag and a data table. The constructor calls InitializeComponent, so
' the controls exist once construction finishes.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Personal_F_General
    Inherits PREFormFicha.FormFicha

    ''' <summary>
    ''' Container used by designer-style code for components that need disposal; with no initializer
    ''' it starts as Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to these controls, and assigning a new
    ''' control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents LabelEx127 As CLPLabel.LabelEx
    Friend WithEvents chkperdomicilio_6 As CLPCheckBox.CheckBoxEx
    Friend WithEvents LabelEx47 As CLPLabel.LabelEx
    Friend WithEvents LabelEx23 As CLPLabel.LabelEx
    Friend WithEvents LabelEx22 As CLPLabel.LabelEx
    Friend WithEvents LabelEx49 As CLPLabel.LabelEx
    ''' <summary>
    ''' PowerPacks rectangle shapes are drawn only when hosted in a ShapeContainer, which is why
    ''' each group of rectangles has one.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents UiTabPage11 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LabelEx50 As CLPLabel.LabelEx
    Friend WithEvents txtperhorario_3 As CLPTextBox.TextBoxEx
    Friend WithEvents cmbperhorario_2 As CLPComboBox.ComboBoxEx
    Friend WithEvents txtperhorario_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtperhorario_0 As CLPTextBox.TextBoxEx
    ''' <summary>
    ''' Despite the txt prefix, these four fields are date pickers, not text boxes.
    ''' </summary>
    Friend WithEvents txtperhorario_8 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents txtperhorario_5 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents txtperhorario_7 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents txtperhorario_4 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx55 As CLPLabel.LabelEx
    Friend WithEvents LabelEx57 As CLPLabel.LabelEx
    Friend WithEvents LabelEx53 As CLPLabel.LabelEx
    Friend WithEvents LabelEx56 As CLPLabel.LabelEx
    Friend WithEvents LabelEx52 As CLPLabel.LabelEx
    Friend WithEvents LabelEx51 As CLPLabel.LabelEx
    Friend WithEvents txtperhorario_6 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx61 As CLPLabel.LabelEx
    Friend WithEvents LabelEx59 As CLPLabel.LabelEx
    Friend WithEvents txtperhorario_9 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx62 As CLPLabel.LabelEx
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents UiTabPage12 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LabelEx63 As CLPLabel.LabelEx
    Friend WithEvents cmbpercfgagecita_2 As CLPComboBox.ComboBoxEx
    Friend WithEvents txtpercfgagecita_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtpercfgagecita_0 As CLPTextBox.TextBoxEx
    Friend WithEvents txtpercfgagecita_3 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx64 As CLPLabel.LabelEx

    ''' <summary>
    ''' Both objects are created with each form instance, so no two forms share them.
    ''' </summary>
    Dim NegGeneral As New NEGGeneral.General
    Dim NegFicha As New NEGFichas.General
    ''' <summary>
    ''' Declared without New, so it stays Nothing until assigned, and any use before that throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim NGPersonal As NEGPersonal.General

    Private validarCABECERA As Boolean = True

    ''' <summary>
    ''' Starts as an empty table with no columns, so reads before it is filled see zero rows rather
    ''' than Nothing.
    ''' </summary>
    Private DtDatos As New System.Data.DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
