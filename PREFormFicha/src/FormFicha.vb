' Declares the controls and state of a Windows Forms form. Its four split containers, two grids,
' tab control, toolbar buttons and context menus are Protected WithEvents fields, so derived forms
' can reach them and attach handlers. Two public events announce the accept and close actions, and
' public and private fields hold table names, ids and a DataTable. Dispose releases the component
' container before the base form, and ValidateChildren routes close-time validation through
' Validate(True).
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormFicha
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is False when a finalizer calls this, and other managed objects may already be
        ' finalized then, so the container is released only on an explicit Dispose. The Nothing
        ' check covers a container that was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base Form still releases its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Closing validates as .NET does for a form that is not modal, through Validate (the active control; Mono's
    ''' checks none), and not every box the relation tab binds to the grid's row (Mono's close validates them
    ''' all, and an empty number there would keep the form open).
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        ' With True, the AutoValidate setting decides. If it is Disable, nothing is validated and
        ' True comes back. Otherwise the active control's Validating handler runs, and a cancel
        ' there makes this return False.
        Return Validate(True)
    End Function

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses, here or in a derived form, attach
    ''' automatically. Assigning a new control to such a field moves those handlers from the old
    ''' control to the new one.
    ''' </summary>
    Protected WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Protected WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Protected WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Protected WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Protected WithEvents TDBGrid1 As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Protected WithEvents JTab As Janus.Windows.UI.Tab.UITab
    Protected WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents btnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents btnNuevaRela As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEditar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents PDFTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents EXCELTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents WORDTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents CMTbtnImprimirCuadricula As System.Windows.Forms.ContextMenuStrip
    Protected WithEvents TBtnImprimirCuadricula As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Protected WithEvents VistaPreviaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents ConfigurarTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents VerOcultarColumnasTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents OcultarTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents FijarTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents FuncionAgregadoTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents SumaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents MaximoTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents MinimoTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents MediaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents TotalTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents AgruparTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents PieTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents VistaGridTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents AgruparIdTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents TBtnImprimir As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents CmTDBGrid1 As System.Windows.Forms.ContextMenuStrip
    Protected WithEvents TBtnGuardar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnAvisos As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents NuevoTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents GestionTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents CmTBtnImprimir As System.Windows.Forms.ContextMenuStrip
    Protected WithEvents CmTBtnAvisos As System.Windows.Forms.ContextMenuStrip
    Protected WithEvents TDBGridBTN As C1.Win.C1TrueDBGrid.C1TrueDBGrid

    ''' <summary>
    ''' Public events let the code that opens the form react to these actions without touching the
    ''' Protected buttons. The delegate types fix the handler signatures.
    ''' </summary>
    Public Event Event_TBtnAceptar_Click As Event_TBtnAceptar_ClickEventHandler
    Public Event Event_TBtnCerrar_Click As Event_TBtnCerrar_ClickEventHandler

    ''' <summary>
    ''' The private ids are readable only inside this class, while the public names beside them can
    ''' be set by any caller, unchecked, at any time.
    ''' </summary>
    Private _idTabla As Integer
    Public _tablaRel As String
    Public _idTablaRel As String
    Public _tabla As String
    Private _idUsuario As Integer
    Public estPrincipal As Integer
    Public estRelacion As Integer

    Protected colOcultar As String

    ''' <summary>
    ''' Defaults to False, and the two strings after it stay Nothing, until a caller sets them.
    ''' </summary>
    Public abiertoDesdeBusqueda As Boolean
    Public NomFormularioLlamador As String
    Public casoBusqueda As String

    ''' <summary>
    ''' Each form instance creates its own pair during construction. Derived forms cannot reach
    ''' them.
    ''' </summary>
    Private negFichas As New NEGFichas.General
    Private negGeneral As New NEGGeneral.General

    ''' <summary>
    ''' Public and never created here, so it stays Nothing until some code assigns a table.
    ''' </summary>
    Public dt As DataTable

    Protected tipoFormularioFicha As String

    Private IdConDiseño As Integer
    Public nomTablaRelExt As String
    Private idCfgCampoRel As Integer
    Public idCfgCampo As Integer
End Class
