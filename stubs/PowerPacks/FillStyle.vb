' Stand-in for Microsoft.VisualBasic.PowerPacks.FillStyle.
Namespace Microsoft.VisualBasic.PowerPacks
    ''' <summary>
    ''' Only Transparent and Solid here; PowerPacks also defines hatch patterns.
    ''' </summary>
    Public Enum FillStyle
        Transparent
        Solid
    End Enum
End Namespace
