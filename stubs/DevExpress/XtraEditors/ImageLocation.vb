' Stand-in for DevExpress.XtraEditors.ImageLocation.
Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        [Default]
        MiddleCenter
        MiddleLeft
        MiddleRight
    End Enum
End Namespace
