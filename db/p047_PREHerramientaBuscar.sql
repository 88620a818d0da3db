-- Procedimientos de búsqueda PBuscar_<tabla> que abre FRMBuscar (@opcional, @caso) para las primeras pantallas.
USE NC_POLICLINICAS_CD
GO
-- CfgContador: campo (pantalla) al que se asigna un contador; también EXEC PBuscar_cfgcampo '<base de seguridad>'.
CREATE PROCEDURE PBuscar_cfgcampo
    @opcional nvarchar(128) = NULL,
    @caso nvarchar(128) = NULL
AS
SELECT idCfgCampo, NombreExterno AS Tabla, NombreInterno
FROM CfgCampo
WHERE idCfgTipoCampo = 5
ORDER BY NombreExterno
GO
