-- Domicilios de la entidad facturable (pestaña entdomicilio de 040): tipo 3 = domicilio de facturación, el
-- predeterminado es el que copian las facturas (NEGFacturacion, 042).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE EntDomicilio (
    idEntDomicilio int NOT NULL PRIMARY KEY,
    idEntFacturable int NULL,
    idTipDomicilio int NULL,
    Domicilio nvarchar(200) NULL,
    Poblacion nvarchar(200) NULL,
    idTipProvincia int NULL,
    CP nvarchar(15) NULL,
    Pais nvarchar(100) NULL,
    ComunidadAutonoma nvarchar(100) NULL,
    Observaciones nvarchar(500) NULL,
    Predeterminado bit NOT NULL DEFAULT 0
)
GO
INSERT INTO EntDomicilio (idEntDomicilio, idEntFacturable, idTipDomicilio, Domicilio, Poblacion, idTipProvincia, CP, Pais, ComunidadAutonoma, Observaciones, Predeterminado) VALUES
(1701, 1701, 3, N'Calle Mayor 10', N'Santander', 39, N'39001', N'España', N'Cantabria', N'', 1),
(1702, 1702, 3, N'Paseo de la Castellana 200', N'Madrid', 28, N'28046', N'España', N'Madrid', N'', 1)
GO
