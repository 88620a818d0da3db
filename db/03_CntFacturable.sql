-- Conceptos facturables (CntFacturable): descripción, precio genérico e IVA (031 Financiero, 041, 024).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CntFacturable (
    idCntFacturable int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(255) NULL,
    Precio float NULL DEFAULT 0,
    idTipIva int NULL
)
GO
