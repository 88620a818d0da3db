' Declares the controls of a financial record form and the properties callers use to pass context
' into it. The controls are WithEvents fields, so any Handles clauses written for them attach
' automatically whenever a field is assigned. They cover split containers, Krypton toolbar
' buttons, two TrueDBGrids, a Janus button bar and tab, and context menus for printing and grid
' layout. Each property only reads or writes a backing field, with no validation or side effects,
' so a value set by a caller stays stored until other form code reads it.
Imports CLPTextBox
Imports NEGFichas
Imports NEGGeneral
Imports NEGInforme

Partial Public Class FormFichaFinanciero
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Protected controls can be reached by forms that inherit from this one but not by outside
    ''' code, while the Public ones below can be wired or changed from anywhere that holds the form.
    ''' </summary>
    Protected WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Protected WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Protected WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Protected WithEvents KryptonPanelToolBarFicha As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Protected WithEvents TBtnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEliminar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnEditar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnNuevo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnCerrar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnImprimirCuadricula As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Protected WithEvents TDBGrid1 As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    ''' <summary>
    ''' Public, unlike the surrounding layout controls, so code outside the form can reach the
    ''' button bar directly.
    ''' </summary>
    Public WithEvents bntBarFicha As Janus.Windows.ButtonBar.ButtonBar
    Protected WithEvents Panel1 As System.Windows.Forms.Panel
    Protected WithEvents JTab As Janus.Windows.UI.Tab.UITab
    Protected WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents btnAceptar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents btnNuevaRela As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' The print button and the export menu items below are Public, so their events can be handled
    ''' from outside the form as well.
    ''' </summary>
    Public WithEvents TBtnImprimir As ComponentFactory.Krypton.Toolkit.KryptonButton
    Public WithEvents EXCELTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents PDFTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents WORDTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TDBGridBTN As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Public WithEvents CMTBtnImprimir As System.Windows.Forms.ContextMenuStrip
    Public WithEvents CmTDBGrid1 As System.Windows.Forms.ContextMenuStrip
    Protected WithEvents ConfigurarTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents AgruparTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents OcultarTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents FijarTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents FuncionAgregadoTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents SumaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents MaximoTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents MinimoTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents MediaTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents TotalTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Protected WithEvents PieTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents VistaGridTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents AgruparIdTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TBtnGuardar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents TBtnTrazabilidad As ComponentFactory.Krypton.Toolkit.KryptonButton
    Protected WithEvents VerOcultarColumnasTStripMItem As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents CMTbtnImprimirCuadricula As System.Windows.Forms.ContextMenuStrip


    ''' <summary>
    ''' Plain pass-through to the backing field, with no range check, so negative values or values
    ''' above 100 are kept as given.
    ''' </summary>
    Public Property DescuentoCabecera() As Double
        Get
            Return _DescuentoCabecera
        End Get
        Set(ByVal value As Double)
            _DescuentoCabecera = value
        End Set
    End Property


    Public Property DescuentoLinea() As Double
        Get
            Return _DescuentoLinea
        End Get
        Set(ByVal value As Double)
            _DescuentoLinea = value
        End Set
    End Property

    ''' <summary>
    ''' Declared without an As clause, so both the property and its value are Object; whatever is
    ''' assigned is stored unchanged, and any conversion happens only where the value is later read.
    ''' </summary>
    Public Property idTabla()
        Get
            Return _idTabla
        End Get
        Set(ByVal value)
            _idTabla = value
        End Set
    End Property

    Public Property idTablaRel()
        Get
            Return _idTablaRel
        End Get
        Set(ByVal value)
            _idTablaRel = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by estPrincipal rather than an underscore field, so a search for the property name
    ''' alone will not find the field it writes.
    ''' </summary>
    Public Property estadoPrincipal()
        Get
            Return estPrincipal
        End Get
        Set(ByVal value)
            estPrincipal = value
        End Set
    End Property

    ''' <summary>
    ''' Same untyped pattern as estadoPrincipal, storing into estRelacion.
    ''' </summary>
    Public Property estadoRelacion()
        Get
            Return estRelacion
        End Get
        Set(ByVal value)
            estRelacion = value
        End Set
    End Property

    Public Property idUsuario()
        Get
            Return _idUsuario
        End Get
        Set(ByVal value)
            _idUsuario = value
        End Set
    End Property

    Public Property tablaRel()
        Get
            Return _tablaRel
        End Get
        Set(ByVal value)
            _tablaRel = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other table and id properties, this one is typed String, so an assigned value
    ''' must be a String or convertible to one before it is stored.
    ''' </summary>
    Public Property tabla() As String
        Get
            Return _tabla
        End Get
        Set(ByVal value As String)
            _tabla = value
        End Set
    End Property




End Class
