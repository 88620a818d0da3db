' Stand-in for DevExpress.XtraGrid.Views.Layout.LayoutViewCard: the card template of a LayoutView (looks only).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.Layout
    Public Class LayoutViewCard
        Implements ISupportInitialize
        Public Property CustomizationFormText As String = ""
        Public Property ExpandButtonLocation As Utils.GroupElementLocation
        Public Property Name As String = ""
        Public Property Text As String = ""

        ''' <summary>
        ''' Both init methods are empty in this stub, whereas DevExpress holds layout updates until
        ''' EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
