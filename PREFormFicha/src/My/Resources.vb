' Recursos de PREFormFicha: los iconos de carpeta de la lista de relaciones (arte perdido: icono en blanco).
Namespace My.Resources

    Friend Module Resources

        Private iconoBlanco As System.Drawing.Icon

        Private ReadOnly Property Blanco() As System.Drawing.Icon
            Get
                If iconoBlanco Is Nothing Then
                    iconoBlanco = System.Drawing.Icon.FromHandle(New System.Drawing.Bitmap(16, 16).GetHicon())
                End If
                Return iconoBlanco
            End Get
        End Property

        Friend ReadOnly Property CarpetaLectura() As System.Drawing.Icon
            Get
                Return Blanco
            End Get
        End Property

        Friend ReadOnly Property CarpetaEscritura() As System.Drawing.Icon
            Get
                Return Blanco
            End Get
        End Property

    End Module

End Namespace
