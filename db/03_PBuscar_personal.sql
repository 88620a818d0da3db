-- Búsqueda de profesionales (frmBuscar: EXEC PBuscar_personal 0,0): el id y el nombre completo del personal.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE PBuscar_personal
    @opcional nvarchar(128) = NULL,
    @caso nvarchar(128) = NULL
AS
SELECT idPersonal, ISNULL(Nombre, '') + ' ' + ISNULL(Apellido1, '') + ' ' + ISNULL(Apellido2, '') AS Profesional
FROM Personal
ORDER BY Apellido1, Apellido2, Nombre
GO
