' Stand-in for DevExpress.XtraEditors.ImageLocation.
Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' Only two of the library's image locations.
    ''' </summary>
    Public Enum ImageLocation
        [Default]
        MiddleCenter
    End Enum
End Namespace
