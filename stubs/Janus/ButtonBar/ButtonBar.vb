' Stand-in for Janus.Windows.ButtonBar.ButtonBar: a bar of groups, each a title with its items below; the items
' of the selected group are shown. Clicking a title raises SelectingGroup and selects the group; clicking an
' item raises SelectingItem, selects it and raises ItemClick; DoubleClick is the control's own.
Imports System.ComponentModel

Namespace Janus.Windows.ButtonBar
    Public Class ButtonBar
        Inherits Control
        Implements ISupportInitialize

        Private _grupo As ButtonBarGroup
        Private _item As ButtonBarItem
        Private ReadOnly _ayuda As New ToolTip

        Public Event SelectingGroup(ByVal sender As Object, ByVal e As GroupCancelEventArgs)
        Public Event SelectingItem(ByVal sender As Object, ByVal e As ItemCancelEventArgs)
        Public Event ItemClick(ByVal sender As Object, ByVal e As ItemEventArgs)

        Public ReadOnly Property Groups As ButtonBarGroupCollection
        Public ReadOnly Property GroupsFormatStyle As New FormatStyle
        Public ReadOnly Property GroupsBackgroundFormatStyle As New FormatStyle
        Public ReadOnly Property ItemsFormatStyle As New FormatStyle
        Public ReadOnly Property SelectedItemFormatStyle As New FormatStyle
        Public ReadOnly Property HoverGroupFormatStyle As New FormatStyle
        Public ReadOnly Property HoverItemFormatStyle As New FormatStyle
        Public ReadOnly Property VisualStyleAreas As New VisualStyleAreas
        Public Property BackColorAlphaMode As AlphaMode
        Public Property BlendColor As Color
        Public Property DragStyle As DragStyle
        Public Property FlatBorderColor As Color
        Public Property OwnerDrawnArea As OwnerDrawnArea
        Public Property ScrollLocation As ScrollLocation
        Public Property SelectionArea As SelectionArea
        Public Property ShadowOnHover As Boolean
        Public Property ThemedAreas As ThemedArea
        Public Property VisualStyle As VisualStyle

        Public Sub New()
            Groups = New ButtonBarGroupCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        ' With none chosen yet, the first visible group is the selected one.
        Public Property SelectedGroup As ButtonBarGroup
            Get
                If _grupo IsNot Nothing AndAlso Groups.Contains(_grupo) AndAlso _grupo.Visible Then Return _grupo
                Return Groups.FirstOrDefault(Function(g) g.Visible)
            End Get
            Set(ByVal value As ButtonBarGroup)
                _grupo = value
                Invalidate()
            End Set
        End Property

        Public Property SelectedItem As ButtonBarItem
            Get
                Return _item
            End Get
            Set(ByVal value As ButtonBarItem)
                _item = value
                Invalidate()
            End Set
        End Property

        ' The rectangle of every visible group title and, under the selected group's title, of its visible items.
        Private Function Zonas() As List(Of Tuple(Of Rectangle, ButtonBarGroup, ButtonBarItem))
            Dim lista As New List(Of Tuple(Of Rectangle, ButtonBarGroup, ButtonBarItem))
            Dim y As Integer = 0
            Dim abierto As ButtonBarGroup = SelectedGroup
            For Each grupo As ButtonBarGroup In Groups
                If Not grupo.Visible Then Continue For
                lista.Add(Tuple.Create(New Rectangle(0, y, Width, 24), grupo, CType(Nothing, ButtonBarItem)))
                y += 24
                If grupo IsNot abierto Then Continue For
                For Each item As ButtonBarItem In grupo.Items
                    If item.Visible Then
                        lista.Add(Tuple.Create(New Rectangle(0, y, Width, 22), grupo, item))
                        y += 22
                    End If
                Next
            Next
            Return lista
        End Function

        Private Function Zona(ByVal punto As Point) As Tuple(Of Rectangle, ButtonBarGroup, ButtonBarItem)
            Return Zonas().FirstOrDefault(Function(z) z.Item1.Contains(punto))
        End Function

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim z = Zona(e.Location)
            If z Is Nothing Then Return
            If z.Item3 Is Nothing Then
                If z.Item2 Is SelectedGroup Then Return
                Dim args As New GroupCancelEventArgs(z.Item2)
                RaiseEvent SelectingGroup(Me, args)
                If Not args.Cancel Then SelectedGroup = z.Item2
            Else
                Dim args As New ItemCancelEventArgs(z.Item3)
                RaiseEvent SelectingItem(Me, args)
                If Not args.Cancel Then SelectedItem = z.Item3
                RaiseEvent ItemClick(Me, New ItemEventArgs(z.Item3))
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim z = Zona(e.Location)
            Dim texto As String = If(z IsNot Nothing AndAlso z.Item3 IsNot Nothing, z.Item3.ToolTipText, "")
            If _ayuda.GetToolTip(Me) <> texto Then _ayuda.SetToolTip(Me, texto)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each z In Zonas()
                Dim grupo As ButtonBarGroup = z.Item2
                Dim fondo, letra As Color
                Dim fuente As Font
                If z.Item3 Is Nothing Then
                    fondo = Primero(grupo.FormatStyle.BackColor, GroupsFormatStyle.BackColor, SystemColors.ControlDark)
                    letra = Primero(grupo.FormatStyle.ForeColor, GroupsFormatStyle.ForeColor, ForeColor)
                    fuente = If(If(grupo.FormatStyle.Font, GroupsFormatStyle.Font), Font)
                Else
                    Dim item As ButtonBarItem = z.Item3
                    fondo = Primero(item.FormatStyle.BackColor, grupo.ItemsFormatStyle.BackColor, ItemsFormatStyle.BackColor, BackColor)
                    If item Is _item Then fondo = Primero(SelectedItemFormatStyle.BackColor, SystemColors.Highlight)
                    letra = Primero(item.FormatStyle.ForeColor, ItemsFormatStyle.ForeColor, ForeColor)
                    fuente = If(If(If(item.FormatStyle.Font, grupo.ItemsFormatStyle.Font), ItemsFormatStyle.Font), Font)
                End If
                Dim caja As Rectangle = z.Item1
                Using pincel As New SolidBrush(fondo)
                    e.Graphics.FillRectangle(pincel, caja)
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, caja.X, caja.Y, caja.Width - 1, caja.Height - 1)
                If z.Item3 IsNot Nothing AndAlso z.Item3.Icon IsNot Nothing Then
                    e.Graphics.DrawIcon(z.Item3.Icon, New Rectangle(caja.X + 3, caja.Y + 3, 16, 16))
                    caja = New Rectangle(caja.X + 20, caja.Y, caja.Width - 20, caja.Height)
                End If
                Dim texto As String = If(z.Item3 Is Nothing, grupo.Text, z.Item3.Text)
                TextRenderer.DrawText(e.Graphics, texto, fuente, caja, letra, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Private Shared Function Primero(ByVal ParamArray colores As Color()) As Color
            Return colores.FirstOrDefault(Function(c) Not c.IsEmpty)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
