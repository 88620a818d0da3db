' The program's label: a Windows Forms Label.
Public Class LabelEx
    Inherits Label
End Class
