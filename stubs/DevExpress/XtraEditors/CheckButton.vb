' Stand-in for DevExpress.XtraEditors.CheckButton: a push button that stays down when checked.
Namespace DevExpress.XtraEditors
    Public Class CheckButton
        Inherits CheckBox
        Private ReadOnly mTip As New ToolTip
        Private mToolTip As String = ""

        ''' <summary>
        ''' The stub never reads this, so the button keeps plain WinForms styling, unlike DevExpress
        ''' skins.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel

        Public Sub New()
            Appearance = System.Windows.Forms.Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
        End Sub

        Public Property ToolTip As String
            Get
                Return mToolTip
            End Get
            Set(ByVal value As String)
                mToolTip = value
                mTip.SetToolTip(Me, value)
            End Set
        End Property
    End Class
End Namespace
