-- Plantas de la residencia (010 y 020 las unen a las habitaciones). Fila de ejemplo 1601.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CfgPlanta (
    idCfgPlanta int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(100) NULL
)
GO
INSERT INTO CfgPlanta (idCfgPlanta, Descripcion) VALUES (1601, N'Planta 1')
GO
