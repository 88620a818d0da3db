' Iconos de carpeta de la rejilla de relaciones (el arte falta: iconos en blanco).
Namespace My.Resources

    Friend Module Resources

        Private ReadOnly IconoEnBlanco As System.Drawing.Icon = System.Drawing.Icon.FromHandle(New System.Drawing.Bitmap(16, 16).GetHicon())

        Friend ReadOnly Property CarpetaLectura() As System.Drawing.Icon
            Get
                Return IconoEnBlanco
            End Get
        End Property

        Friend ReadOnly Property CarpetaEscritura() As System.Drawing.Icon
            Get
                Return IconoEnBlanco
            End Get
        End Property

    End Module

End Namespace
