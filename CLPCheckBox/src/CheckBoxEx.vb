' The program's check box: a Janus UICheckBox (the forms cast it to one), with its VisualStyle.
Public Class CheckBoxEx
    Inherits Janus.Windows.EditControls.UICheckBox
End Class
