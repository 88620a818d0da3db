Partial Class EntFacturable_F_General
    Inherits PREFormFicha.FormFicha

End Class
