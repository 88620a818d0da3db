' Column of the searched entity whose value a TextBoxEx shows (CbBuscarPosicion); Izquierda is the first.
Public Enum BuscarPosicion
    Izquierda
End Enum
