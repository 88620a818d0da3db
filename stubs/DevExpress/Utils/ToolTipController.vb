' Stand-in for DevExpress.Utils.ToolTipController: shows the tool tips set on controls (a WinForms ToolTip).
Imports System.ComponentModel

Namespace DevExpress.Utils
    Public Class ToolTipController
        Inherits Component
        Private ReadOnly mTip As New ToolTip

        Public Property Rounded As Boolean
        Public Property ToolTipType As ToolTipType

        Public Sub New()
        End Sub

        Public Sub New(ByVal contenedor As IContainer)
            contenedor.Add(Me)
        End Sub

        Public Sub SetToolTip(ByVal control As Control, ByVal texto As String)
            mTip.SetToolTip(control, texto)
        End Sub

        ''' <summary>
        ''' Empty, like the next two: DevExpress would show this title, icon or super tip.
        ''' </summary>
        Public Sub SetTitle(ByVal control As Control, ByVal titulo As String)
        End Sub

        Public Sub SetToolTipIconType(ByVal control As Control, ByVal tipo As ToolTipIconType)
        End Sub

        Public Sub SetSuperTip(ByVal control As Control, ByVal superTip As Object)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then mTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
