Imports PREFormFicha
Imports System.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports Word = Microsoft.Office.Interop.Word
Imports C1.Win.C1TrueDBGrid
Imports PREHerramientaBuscar
Imports PREHerramientaBuscarAG

Imports HistoriaClinica
Imports CrystalDecisions.CrystalReports.Engine


Imports PREFormTablaTipo
Imports PreGestionHistoriaClinica
Imports PREFormTablaAdvGrid
Imports PREFormAviso
Imports System.Drawing.Design
Imports NEGHistoriaClinica
Imports System.IO.File

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HistoriaClinica_F_General
    Inherits PREFormFicha.FormFicha

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets methods in any part of this partial class attach to these controls
    ''' through Handles clauses, and assigning a new control to one of these fields moves those
    ''' handlers over to it. Friend makes each field reachable from the whole assembly, not only
    ''' from this class. The Windows Forms designer rewrites declarations like these when the form
    ''' is edited in it, so hand changes here can be lost.
    ''' </summary>
    Friend WithEvents txthistratamientofarmacologico_34 As CLPTextBox.TextBoxEx
    ''' <summary>
    ''' Each of the four ContextMenuStrip fields in this run sits next to one ToolStripMenuItem
    ''' field. Declaration order does not put an item in a menu; that comes only from the strip's
    ''' Items collection.
    ''' </summary>
    Friend WithEvents CMTratDiagnosticoMed As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMNuevo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMTratEpisodioClin As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMNuevoEP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMMedicamento As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMMedicamento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMElementoAnalisis As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMElemAnalisis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Text_8 As CLPTextBox.TextBoxEx
    Friend WithEvents txthistratamientofarmacologico_2 As CLPTextBox.TextBoxEx
    Friend WithEvents CMRehabilitacion As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TSMRehabilitacion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UiTabPage50 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Text_9 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx447 As CLPLabel.LabelEx
    Friend WithEvents LabelEx446 As CLPLabel.LabelEx
    ''' <summary>
    ''' Power Packs shapes are not Windows Forms controls. They never show up in any Controls
    ''' collection, so a loop over Controls will not find them; they are reached only through a
    ''' ShapeContainer's Shapes.
    ''' </summary>
    Friend WithEvents RectangleShape48 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape17 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape31 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape46 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape27 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape20 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape19 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape47 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape45 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    ''' <summary>
    ''' Shapes are hosted, drawn and hit-tested through a container like this one. Removing the
    ''' container stops every shape it holds from appearing.
    ''' </summary>
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' The shape numbers run out of order and with gaps up to 48. Nothing in these declarations
    ''' ties a number to a position on the form.
    ''' </summary>
    Friend WithEvents RectangleShape10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape32 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents btnCopiarTratamiento As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RectangleShape11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    ''' <summary>
    ''' This field is a date picker despite the txt prefix. Index 11 is the only member of the
    ''' hisdiagnosticomedico group declared in this class.
    ''' </summary>
    Friend WithEvents txthisdiagnosticomedico_11 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx142 As CLPLabel.LabelEx
    Friend WithEvents Text_5 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx527 As CLPLabel.LabelEx
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    ''' <summary>
    ''' This field is a date picker despite the txt prefix. It takes index 2, between the text boxes
    ''' at 0, 1 and 3.
    ''' </summary>
    Friend WithEvents txthisanotacionesinternas_2 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx2 As CLPLabel.LabelEx
    Friend WithEvents LabelEx3 As CLPLabel.LabelEx
    Friend WithEvents txthisanotacionesinternas_3 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisanotacionesinternas_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisanotacionesinternas_0 As CLPTextBox.TextBoxEx
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    ''' <summary>
    ''' The antecedentesginecologicos group covers every index from 0 to 6, all as text boxes.
    ''' Indices 4 to 6 are declared further down, next to LabelEx12 to LabelEx14.
    ''' </summary>
    Friend WithEvents txthisantecedentesginecologicos_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisantecedentesginecologicos_0 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx4 As CLPLabel.LabelEx
    Friend WithEvents txthisantecedentesginecologicos_2 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx5 As CLPLabel.LabelEx
    Friend WithEvents txthisantecedentesginecologicos_3 As CLPTextBox.TextBoxEx
    ''' <summary>
    ''' Indices 0 to 8 are all present, split across text boxes (0, 1, 5 to 8), combo boxes (2, 3)
    ''' and a date picker (4).
    ''' </summary>
    Friend WithEvents txthispruebassolicitadas_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txthispruebassolicitadas_0 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx9 As CLPLabel.LabelEx
    Friend WithEvents txthispruebassolicitadas_6 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx10 As CLPLabel.LabelEx
    Friend WithEvents txthispruebassolicitadas_5 As CLPTextBox.TextBoxEx
    Friend WithEvents txthispruebassolicitadas_4 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents LabelEx7 As CLPLabel.LabelEx
    Friend WithEvents LabelEx6 As CLPLabel.LabelEx
    Friend WithEvents cmbhispruebassolicitadas_2 As CLPComboBox.ComboBoxEx
    Friend WithEvents LabelEx8 As CLPLabel.LabelEx
    Friend WithEvents cmbhispruebassolicitadas_3 As CLPComboBox.ComboBoxEx
    ''' <summary>
    ''' Four ToolStripMenuItem fields end in TStripMItem: ExploracionORL, Ginecologica and General
    ''' here, and Obstetrica further down. Anyone changing that set has to look in both places.
    ''' </summary>
    Friend WithEvents btnImprimirHistoria As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents CmTBtnImprimirHistoria As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExploracionORLTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GinecologicaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneralTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TBtnConsentimientos As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents CmTBtnConsentimientos As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LabelEx11 As CLPLabel.LabelEx
    ''' <summary>
    ''' There are four episode search buttons, one each for tests, ORL, gynaecological and obstetric
    ''' exploration, and only the suffix after BtnBuscarEpisodioClinico_ tells them apart. Any
    ''' handler that routes on the button Name depends on those exact suffixes.
    ''' </summary>
    Friend WithEvents BtnBuscarEpisodioClinico_prueba As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txthispruebassolicitadas_8 As CLPTextBox.TextBoxEx
    Friend WithEvents txthispruebassolicitadas_7 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx14 As CLPLabel.LabelEx
    Friend WithEvents LabelEx13 As CLPLabel.LabelEx
    Friend WithEvents LabelEx12 As CLPLabel.LabelEx
    Friend WithEvents txthisantecedentesginecologicos_6 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisantecedentesginecologicos_5 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisantecedentesginecologicos_4 As CLPTextBox.TextBoxEx
    Friend WithEvents txtEntidad As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx15 As CLPLabel.LabelEx
    Friend WithEvents UiTabPage4 As Janus.Windows.UI.Tab.UITabPage
    ''' <summary>
    ''' The exploracionclinicaorl group has a text box for every index from 0 to 8. Index 8 is
    ''' declared after the ORL search button.
    ''' </summary>
    Friend WithEvents txthisexploracionclinicaorl_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisexploracionclinicaorl_0 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx16 As CLPLabel.LabelEx
    Friend WithEvents txthisexploracionclinicaorl_3 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx20 As CLPLabel.LabelEx
    Friend WithEvents txthisexploracionclinicaorl_2 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx18 As CLPLabel.LabelEx
    Friend WithEvents txthisexploracionclinicaorl_5 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx17 As CLPLabel.LabelEx
    Friend WithEvents txthisexploracionclinicaorl_6 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx22 As CLPLabel.LabelEx
    Friend WithEvents txthisexploracionclinicaorl_4 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisexploracionclinicaorl_7 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx19 As CLPLabel.LabelEx
    Friend WithEvents BtnBuscarEpisodioClinico_exploracionORL As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txthisexploracionclinicaorl_8 As CLPTextBox.TextBoxEx
    ''' <summary>
    ''' The EPISel items cover the same four areas as the TStripMItem items. The separators are
    ''' numbered 1, 2 and 4, and this list declares no ToolStripSeparator3.
    ''' </summary>
    Friend WithEvents EPISelGeneral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EPISelGinecologica As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EPISelORL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UiTabPage5 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LabelEx24 As CLPLabel.LabelEx
    Friend WithEvents LabelEx23 As CLPLabel.LabelEx
    ''' <summary>
    ''' The exploracionginecologica group holds text boxes 0 to 5. Index 5 sits beside the
    ''' gynaecological search button, and index 4 is declared after the obstetric boxes.
    ''' </summary>
    Friend WithEvents txthisexploracionginecologica_3 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisexploracionginecologica_2 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisexploracionginecologica_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisexploracionginecologica_0 As CLPTextBox.TextBoxEx
    Friend WithEvents UiTabPage6 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents LabelEx29 As CLPLabel.LabelEx
    Friend WithEvents BtnBuscarEpisodioClinico_exploracionGine As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txthisexploracionginecologica_5 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx30 As CLPLabel.LabelEx
    Friend WithEvents LabelEx25 As CLPLabel.LabelEx
    Friend WithEvents BtnBuscarEpisodioClinico_exploracionObste As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txthisexploracionobstetrica_5 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisexploracionobstetrica_7 As CLPTextBox.TextBoxEx
    Friend WithEvents LabelEx26 As CLPLabel.LabelEx
    Friend WithEvents LabelEx27 As CLPLabel.LabelEx
    Friend WithEvents LabelEx28 As CLPLabel.LabelEx
    Friend WithEvents txthisexploracionobstetrica_3 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisexploracionobstetrica_2 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisexploracionobstetrica_0 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisexploracionobstetrica_1 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisexploracionginecologica_4 As CLPTextBox.TextBoxEx
    Friend WithEvents txthisexploracionobstetrica_6 As CLPTextBox.TextBoxEx
    ''' <summary>
    ''' This field is a date picker even though it carries the txt prefix. It fills index 4 in the 0
    ''' to 7 run of this group.
    ''' </summary>
    Friend WithEvents txthisexploracionobstetrica_4 As CLPDateTimePicker.DateTimePickerEx
    Friend WithEvents ObstetricaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' EPISelObstetrica is declared apart from the other three EPISel items, with
    ''' ToolStripSeparator4 after it.
    ''' </summary>
    Friend WithEvents EPISelObstetrica As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator


#Region "Declaraciones"
    ''' <summary>
    ''' Dim at class level declares Private fields, so these are reachable from every part of this
    ''' partial class but not from outside it. Both objects come from field initialisers. These run
    ''' in each constructor after the base form's constructor and before the rest of the body, so
    ''' every form instance gets its own pair.
    ''' </summary>
    Dim NegGeneral As New NEGGeneral.General
    Dim NegFicha As New NEGFichas.General

    ''' <summary>
    ''' NEGHC has no New, so it stays Nothing until code assigns it, and any member call on it
    ''' before then throws NullReferenceException. Writing the type in full means its resolution
    ''' does not depend on which imported namespace a bare General would match.
    ''' </summary>
    Dim NEGHC As NEGHistoriaClinica.General

    ''' <summary>
    ''' This field is Nothing until a button is assigned, so any read must allow for it being unset.
    ''' </summary>
    Private ultimoBoton As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' This flag starts as False when the form is created.
    ''' </summary>
    Private avisoFechaFinTratamiento As Boolean
    ''' <summary>
    ''' These strings start as Nothing, not an empty string. VB's = "" comparison treats the two
    ''' alike, but calling .Length or another member on them before assignment throws.
    ''' </summary>
    Dim nomRPT As String
    Dim rutaRPT As String
    ''' <summary>
    ''' This table is Nothing until one is assigned.
    ''' </summary>
    Dim dta As DataTable
    'PARA EXPORTAR EN EXCEL
    Dim oExcel As Excel.Application
    ''' <summary>
    ''' Excel here resolves through the Microsoft.Office.Interop import. Removing that import breaks
    ''' these declarations even though Word has its own alias. Each field holds a COM object
    ''' reference that keeps the object alive for as long as it is held.
    ''' </summary>
    Dim objHojaExcel As Excel.Worksheet
    ''' <summary>
    ''' A workbook reference is tied to the Excel application that opened it. This field and the
    ''' worksheet and range fields around it only make sense alongside a live oExcel.
    ''' </summary>
    Dim objLibroExcel As Excel.Workbook
    ''' <summary>
    ''' Despite the name, an Excel.Range can cover one cell or a block of many. Nothing in the type
    ''' limits objCelda to a single cell.
    ''' </summary>
    Dim objCelda As Excel.Range
#End Region

#Region "Variables para Cabecera"
    ''' <summary>
    ''' This flag defaults to False, so the form starts without the single-episode restriction until
    ''' the flag is set.
    ''' </summary>
    Dim SoloUnEpisodio As Boolean

#End Region

End Class
