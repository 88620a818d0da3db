' Stand-in for DevExpress.XtraEditors.Controls.EditorButton: a button of a button editor.
Namespace DevExpress.XtraEditors.Controls
    Public Class EditorButton
        ''' <summary>
        ''' Defaults to Glyph here, whereas a new library EditorButton is an Ellipsis button.
        ''' </summary>
        Public Property Kind As ButtonPredefines
        Public Property Image As Image
        Public Property ImageLocation As ImageLocation
        Public Property Caption As String = ""
        Public Property ToolTip As String = ""
        Public ReadOnly Property Appearance As New Utils.AppearanceObject
    End Class
End Namespace
