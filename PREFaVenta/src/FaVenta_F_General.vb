' Declares, as one part of a partial form class built on FormFichaFinanciero, the form's controls,
' four business-layer objects, a reference to a Krypton button, a Boolean flag and the
' constructor. The controls are Friend WithEvents fields, so any Handles clauses elsewhere in the
' class bind to whichever instance is assigned to them. The constructor builds the controls
' through InitializeComponent. The field initializers run before that call, so the business
' objects and the flag already exist when the designer code executes.
Partial Public Class FaVenta_F_General
    Inherits PREFormFichaFinanciero.FormFichaFinanciero

    Friend WithEvents BtnDireccion As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents text_32 As CLPCheckBox.CheckBoxEx
    Friend WithEvents text_29 As CLPComboBox.ComboBoxEx
    Friend WithEvents text_33 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx74 As CLPLabel.LabelEx
    Friend WithEvents BtnPaciente As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' The text_ controls use the suffixes 4, 10, 11, 29 and 32 to 40. Each number appears once,
    ''' whatever the control type.
    ''' </summary>
    Friend WithEvents text_4 As CLPTextBox.TextBoxEx
    ''' <summary>
    ''' Across the check, combo and text boxes, the faventaanexo suffixes run from 0 to 17 and each
    ''' number is used exactly once, so a suffix picks out one control regardless of its kind.
    ''' </summary>
    Friend WithEvents chkfaventaanexo_15 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkfaventaanexo_14 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkfaventaanexo_13 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkfaventaanexo_12 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkfaventaanexo_11 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkfaventaanexo_10 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkfaventaanexo_9 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkfaventaanexo_8 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkfaventaanexo_7 As CLPCheckBox.CheckBoxEx
    Friend WithEvents chkfaventaanexo_4 As CLPCheckBox.CheckBoxEx
    Friend WithEvents txtfaventaanexo_6 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx5 As CLPLabel.LabelEx
    Friend WithEvents LabelEx6 As CLPLabel.LabelEx
    Friend WithEvents LabelEx7 As CLPLabel.LabelEx
    Friend WithEvents LabelEx10 As CLPLabel.LabelEx
    Friend WithEvents cmbfaventaanexo_5 As CLPComboBox.ComboBoxEx
    Friend WithEvents cmbfaventaanexo_3 As CLPComboBox.ComboBoxEx
    Friend WithEvents cmbfaventaanexo_2 As CLPComboBox.ComboBoxEx
    Friend WithEvents txtfaventaanexo_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventaanexo_0 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx14 As CLPLabel.LabelEx
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents text_11 As CLPComboBox.ComboBoxEx
    Friend WithEvents text_10 As CLPComboBox.ComboBoxEx
    Friend WithEvents text_36 As CLPTextBox.TextBoxEx
    Friend WithEvents text_35 As CLPTextBox.TextBoxEx
    Friend WithEvents text_38 As CLPTextBox.TextBoxEx
    Friend WithEvents text_37 As CLPTextBox.TextBoxEx
    Friend WithEvents text_40 As CLPTextBox.TextBoxEx
    Friend WithEvents text_39 As CLPTextBox.TextBoxEx
    Friend WithEvents text_34 As CLPCheckBox.CheckBoxEx
    Friend WithEvents BtnBancoPropio As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtfaventaanexo_17 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventaanexo_16 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx18 As CLPLabel.LabelEx
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    ''' <summary>
    ''' The faventamanual controls likewise use the suffixes 2 to 6 once each, and the
    ''' faventamaterial text boxes below use 0 and 1.
    ''' </summary>
    Friend WithEvents txtfaventamanual_2 As CLPTextBox.TextBoxEx
    Friend WithEvents chkfaventamanual_6 As CLPCheckBox.CheckBoxEx
    Friend WithEvents cmbfaventamanual_3 As CLPComboBox.ComboBoxEx
    Friend WithEvents txtfaventamanual_5 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventamanual_4 As CLPTextBox.TextBoxEx

    Friend WithEvents LabelEx76 As CLPLabel.LabelEx
    Friend WithEvents LabelEx75 As CLPLabel.LabelEx
    Friend WithEvents LabelEx52 As CLPLabel.LabelEx
    Friend WithEvents LabelEx48 As CLPLabel.LabelEx
    Friend WithEvents txtfaventamaterial_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txtfaventamaterial_0 As CLPTextBox.TextBoxEx

    Friend WithEvents BtnCambio As ComponentFactory.Krypton.Toolkit.KryptonButton

    ''' <summary>
    ''' Each form instance creates its own four business-layer objects when it is constructed.
    ''' </summary>
    Dim NegGeneral As New NEGGeneral.General
    Dim NegFicha As New NEGFichas.General
    Dim NegFichaFin As New NEGFichas.Financiero
    Dim NGFaVenta As New NEGFaVenta.General
    ''' <summary>
    ''' Starts as a new, unplaced KryptonButton rather than Nothing, so it holds a live object from
    ''' construction until it is reassigned.
    ''' </summary>
    Dim ultimoBoton As New ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' Set to True on every new form before the constructor body runs.
    ''' </summary>
    Dim validarCABECERA As Boolean = True


    ''' <summary>
    ''' VB runs the base constructor and then the field initializers above before this Try block, so
    ''' an exception from creating a business object is not caught by the handler here.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()

        Catch ex As Exception
            ' If InitializeComponent throws, its message is shown and the exception is passed
            ' on, so no partly built form is returned.
            MessageBox.Show(ex.Message, "CONSTRUCTOR", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Throw
        End Try

        ' Add any initialization after the InitializeComponent() call.
    End Sub

End Class
