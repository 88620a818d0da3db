' Stand-in for DevExpress.XtraGrid.GridControl: hosts its MainView (a GridView or LayoutView) and the rows
' of its DataSource (DataTable, DataView or the first table of a DataSet), which all its views show.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const AutoFilterRowHandle As Integer = -999997

        Private mDataSource As Object
        Private mMainView As BaseView
        Private mIniciando As Boolean
        Friend Lista As DataView

        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection(Me)
        Public ReadOnly Property EmbeddedNavigator As New XtraEditors.ControlNavigator
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Property FormsUseDefaultLookAndFeel As Boolean = True
        Public Property ToolTipController As Utils.ToolTipController

        Public Sub New()
            Size = New Size(400, 200)
        End Sub

        Public ReadOnly Property Views As ViewRepositoryCollection
            Get
                Return ViewCollection
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                If Lista IsNot Nothing Then RemoveHandler Lista.ListChanged, AddressOf Lista_ListChanged
                Lista = Nothing
                ' Only a DataView, a DataTable or a DataSet's first table yields rows here, and
                ' any other source, such as a List or BindingSource, leaves the views empty,
                ' whereas DevExpress binds any IList or IListSource and honours DataMember.
                If TypeOf value Is DataView Then
                    Lista = CType(value, DataView)
                ElseIf TypeOf value Is DataTable Then
                    Lista = New DataView(CType(value, DataTable))
                ElseIf TypeOf value Is DataSet AndAlso CType(value, DataSet).Tables.Count > 0 Then
                    Lista = New DataView(CType(value, DataSet).Tables(0))
                End If
                If Lista IsNot Nothing Then AddHandler Lista.ListChanged, AddressOf Lista_ListChanged
                If mIniciando Then Return
                If mMainView Is Nothing Then MainView = New GridView
                For Each vista As BaseView In ViewCollection
                    vista.EnlazarDatos()
                Next
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                If mMainView Is Nothing AndAlso Not mIniciando Then MainView = New GridView
                Return mMainView
            End Get
            Set(ByVal value As BaseView)
                If mMainView Is value Then Return
                If mMainView IsNot Nothing Then Controls.Remove(mMainView.Pantalla)
                mMainView = value
                If value Is Nothing Then Return
                If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                value.Pantalla.Dock = DockStyle.Fill
                Controls.Add(value.Pantalla)
                If Not mIniciando Then value.EnlazarDatos()
            End Set
        End Property

        Friend ReadOnly Property VistaPrincipal As BaseView
            Get
                Return mMainView
            End Get
        End Property

        Private Sub Lista_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            For Each vista As BaseView In ViewCollection
                vista.ListaCambiada()
            Next
        End Sub

        Friend Sub LanzarDobleClick()
            OnDoubleClick(EventArgs.Empty)
        End Sub

        Public Sub RefreshDataSource()
            For Each vista As BaseView In ViewCollection
                vista.RefreshData()
            Next
        End Sub

        Public Sub ExportToPdf(ByVal ruta As String)
            MainView.Exportador().APdf(ruta)
        End Sub

        Public Sub ExportToRtf(ByVal ruta As String)
            MainView.Exportador().ARtf(ruta)
        End Sub

        Public Sub ExportToXls(ByVal ruta As String)
            MainView.Exportador().AXls(ruta)
        End Sub

        Public Sub ShowPrintPreview()
            MainView.Exportador().VistaPrevia()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mIniciando = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mIniciando = False
            If mMainView IsNot Nothing Then mMainView.EnlazarDatos()
        End Sub
    End Class
End Namespace
