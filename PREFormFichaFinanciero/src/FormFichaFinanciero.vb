Option Strict Off
Option Explicit On

Imports NEGFichas
Imports System.ComponentModel
Imports System.Data.OleDb
Imports C1.Win.C1TrueDBGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormFichaFinanciero
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run before any code touches the controls, which are Nothing until
    ''' it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check is skipped when disposing is False, so only an explicit Dispose releases the
        ' designer components, never the finalizer; components stays Nothing when the designer
        ' added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on every path, including the finalizer path.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Closing validates as .NET does for a form that is not modal, through Validate (the active control; Mono's
    ''' checks none), and not every box the relation tab binds to the grid's row (Mono's close validates them
    ''' all, and an empty number there would keep the form open).
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return Validate(True)
    End Function

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents VistaPreviaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator

    Public Event Event_TBtnAceptar_Click As Event_TBtnAceptar_ClickEventHandler
    Public Event Event_TBtnCerrar_Click As Event_TBtnCerrar_ClickEventHandler

    'Declaraciones de variable modulo
    Private _idTabla As Integer
    Public _tablaRel As String
    Public _idTablaRel As String
    Public _tabla As String
    Private _idUsuario As Integer
    Public estPrincipal As Integer
    Public estRelacion As Integer
    Protected colOcultar As String
    Public abiertoDesdeBusqueda As Boolean
    Public NomFormularioLlamador As String
    Public casoBusqueda As String
    ''' <summary>
    ''' VB names ignore case, so in expressions inside this class negFichas means this field and
    ''' hides the NEGFichas namespace; use Global.NEGFichas to reach that namespace's types.
    ''' </summary>
    Private negFichas As New NEGFichas.General
    Private negFichasFinanciero As New NEGFichas.Financiero
    Private negGeneral As New NEGGeneral.General
    ''' <summary>
    ''' dt has no initializer and stays Nothing until it is assigned.
    ''' </summary>
    Public dt As DataTable
    ''' <summary>
    ''' Both split layouts start as TipoEspacio.Estandar.
    ''' </summary>
    Private _CbAjustarSplitCabecera As TipoEspacio = TipoEspacio.Estandar, _CbAjustarSplitTab As TipoEspacio = TipoEspacio.Estandar
    ''' <summary>
    ''' These tables are created empty with the form, so they are not Nothing unless a caller
    ''' replaces them.
    ''' </summary>
    Public dtSeguridadUsuarioFicha As New DataTable
    Public dtParametro As New DataTable
    Protected tipoformularioFicha As String = "financiero"
    Protected FormularioCargado As Boolean = False
    Private NombreTablaRelSel As String = ""
    Public Continuar As Boolean = True
    Private idCfgCampoRel As Integer
    Public idCfgCampo As Integer
    Public nomTablaRelExt As String
    Private IdConDiseño As Integer
    Private _DescuentoCabecera As Double
    Private _DescuentoLinea As Double
    Public idCfgContador As Integer = -1
    ''' <summary>
    ''' NumOficial is a String, so its "-1" start value compares as text, not as a number.
    ''' </summary>
    Public NumOficial As String = "-1"

End Class
