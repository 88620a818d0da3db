' Column of the searched entity whose value a lookup box shows (CbBuscarPosicion, set in 052's designers); Profundidad0 is the first.
Public Enum Profundidad
    Profundidad0
End Enum
