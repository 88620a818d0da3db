' Stand-in for DevExpress.XtraEditors.PanelControl: a panel painted in its Appearance back colour.
Namespace DevExpress.XtraEditors
    Public Class PanelControl
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' The Appearance colour is copied only here, so later changes to it never show, unlike the
        ''' library.
        ''' </summary>
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
        End Sub
    End Class
End Namespace
