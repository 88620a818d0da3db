-- Conceptos facturables de cada entidad con su precio pactado (pestaña rlentcnt de 040, herramienta de precios 039,
-- conceptos de las citas AgeConcepto.idRlEntCnt que factura 041); columnas en el orden de los Tag de la pestaña.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE RlEntCnt (
    idRlEntCnt int NOT NULL PRIMARY KEY,
    idEntFacturable int NULL,
    idCntFacturable int NULL,
    Precio float NULL,
    NumSesiones int NULL,
    Concepto nvarchar(200) NULL
)
GO
INSERT INTO RlEntCnt (idRlEntCnt, idEntFacturable, idCntFacturable, Concepto, Precio, NumSesiones) VALUES
(1700, 1700, 1700, N'Consulta médica', 40, 1), (1701, 1700, 1701, N'Sesión de fisioterapia', 30, 1),
(1702, 1701, 1700, N'Consulta médica', 32, 1), (1703, 1701, 1701, N'Sesión de fisioterapia', 22, 1),
(1704, 1702, 1700, N'Consulta médica', 35, 1)
GO
