' Stand-in for DevExpress.XtraEditors.NavigatorButtons: the buttons of an EmbeddedNavigator (looks only).
Namespace DevExpress.XtraEditors
    Public Class NavigatorButtons
        ''' <summary>
        ''' Visible on these buttons hides nothing here, unlike DevExpress.
        ''' </summary>
        Public ReadOnly Property Append As New NavigatorButton
        Public ReadOnly Property CancelEdit As New NavigatorButton
        Public ReadOnly Property Edit As New NavigatorButton
        Public ReadOnly Property EndEdit As New NavigatorButton
        Public ReadOnly Property First As New NavigatorButton
        Public ReadOnly Property Last As New NavigatorButton
        Public ReadOnly Property [Next] As New NavigatorButton
        Public ReadOnly Property NextPage As New NavigatorButton
        Public ReadOnly Property Prev As New NavigatorButton
        Public ReadOnly Property PrevPage As New NavigatorButton
    End Class
End Namespace
