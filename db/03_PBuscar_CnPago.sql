-- Búsqueda de condiciones de pago (FRMBuscar "cnpago" de las fichas de entidades, pacientes y facturas): 0 el id,
-- 1 la descripción.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE PBuscar_cnpago
    @opcional nvarchar(128) = NULL,
    @caso nvarchar(128) = NULL
AS
SELECT idCnPago, Descripcion AS CondicionPago
FROM CnPago
WHERE idCnPago <> 0
ORDER BY Descripcion
GO
