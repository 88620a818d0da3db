''' <summary>
''' Valores comunes de las ventanas de tratamientos: el modo de acceso con que leen y escriben en la base de datos.
''' </summary>
Public Module comunesTratamiento
    Public tipoAcceso As NEGGeneral.General.tipoAcceso = NEGGeneral.General.tipoAcceso.Normal
End Module
