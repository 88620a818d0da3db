-- Conceptos de cada entidad facturable con su precio (RlEntCnt): lo que se puede facturar a la entidad (024, 036, 037,
-- 041); NumSesiones, las sesiones que cubre.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE RlEntCnt (
    idRlEntCnt int NOT NULL PRIMARY KEY,
    idEntFacturable int NOT NULL,
    idCntFacturable int NOT NULL,
    Concepto nvarchar(255) NULL,
    Precio float NULL DEFAULT 0,
    NumSesiones int NULL
)
GO
