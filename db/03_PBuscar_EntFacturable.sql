-- Búsqueda de entidades facturables (frmBuscar: EXEC PBuscar_EntFacturable 0,0): el id y la razón social.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE PBuscar_EntFacturable
    @opcional nvarchar(128) = NULL,
    @caso nvarchar(128) = NULL
AS
SELECT idEntFacturable, RazonSocial AS [Entidad facturable]
FROM EntFacturable
ORDER BY RazonSocial
GO
