' Recursos de PREEjecutarAccionAdvGrid: la lupa del botón de almacén (arte perdido: imagen en blanco).
Namespace My.Resources

    Friend Module Resources

        Friend ReadOnly Property find() As System.Drawing.Image
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property

    End Module

End Namespace
