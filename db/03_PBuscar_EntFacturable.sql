-- Búsqueda de entidades facturables (FRMBuscar/frmBuscar de 017, 018, 039): columna 0 el id, 1 la razón social.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE PBuscar_EntFacturable
    @opcional nvarchar(128) = NULL,
    @caso nvarchar(128) = NULL
AS
SELECT idEntFacturable, RazonSocial AS Entidad, Contacto
FROM EntFacturable
ORDER BY RazonSocial
GO
