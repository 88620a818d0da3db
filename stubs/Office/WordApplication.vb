' Stand-in for Word.Application (ProgId "Word.Application"): it keeps the documents the program makes,
' the selection that types at bookmarks, and shows the active document's text in a window when made
' visible, where the user may edit it. Guardar in its menu, or closing it, writes the document to the file it
' was saved as, as saving in Word would; Quit closes it without saving.
Namespace Microsoft.Office.Interop.Word
    <System.Runtime.InteropServices.ProgId("Word.Application")>
    Public Class Application
        Private ventana As Form
        Private caja As TextBox
        Private refrescando, saliendo As Boolean
        Public ReadOnly Property Documents As Documents
        Public ReadOnly Property Selection As Selection
        Public Property WindowState As WdWindowState

        Public Sub New()
            Documents = New Documents(Me)
            Selection = New Selection(Me)
        End Sub

        Friend Property Activo As Document

        ' Object, as Word's macros in the template are called on it by name.
        Public ReadOnly Property ActiveDocument As Object
            Get
                Return Activo
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return ventana IsNot Nothing AndAlso ventana.Visible
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso ventana Is Nothing Then
                    ventana = New Form With {.Text = "Word", .Width = 700, .Height = 600}
                    caja = New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Font = New Font("Courier New", 9)}
                    ventana.Controls.Add(caja)
                    Dim menu As New MenuStrip
                    menu.Items.Add("Guardar", Nothing, Sub() If Activo IsNot Nothing Then Activo.Guardar())
                    menu.Items.Add("Cerrar", Nothing, Sub() ventana.Close())
                    ventana.Controls.Add(menu)
                    AddHandler ventana.FormClosed, Sub() If Activo IsNot Nothing AndAlso Not saliendo Then Activo.Guardar()
                    AddHandler caja.TextChanged, Sub() If Activo IsNot Nothing AndAlso Not refrescando Then Activo.Editar(caja.Text)
                End If
                If ventana Is Nothing Then Return
                Refrescar()
                ventana.Visible = value
                If value AndAlso WindowState = WdWindowState.wdWindowStateMaximize Then ventana.WindowState = FormWindowState.Maximized
            End Set
        End Property

        Public Sub Activate()
            If ventana IsNot Nothing Then ventana.Activate()
        End Sub

        Friend Sub Refrescar()
            If caja Is Nothing OrElse Activo Is Nothing Then Return
            ventana.Text = Activo.Nombre & " - Word"
            refrescando = True
            caja.Text = Activo.Texto()
            refrescando = False
        End Sub

        Friend Sub Cerrar(ByVal documento As Document)
            If Activo IsNot documento Then Return
            Activo = Nothing
            If caja IsNot Nothing Then caja.Clear()
        End Sub

        ' Ends Word: its window closes and the open documents are left unsaved.
        Public Sub Quit(Optional ByVal SaveChanges As Object = Nothing, Optional ByVal OriginalFormat As Object = Nothing,
                        Optional ByVal RouteDocument As Object = Nothing)
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) AndAlso Activo IsNot Nothing Then Activo.Guardar()
            saliendo = True
            If ventana IsNot Nothing Then ventana.Close()
            Activo = Nothing
        End Sub

        ' Printing writes the active document out, to the file it was saved as.
        Public Sub PrintOut(Optional ByVal Background As Object = Nothing)
            If Activo IsNot Nothing Then Activo.Guardar()
        End Sub
    End Class
End Namespace
