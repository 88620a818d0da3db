-- Conceptos facturables (lo que se cobra: sesiones, consultas); RlEntCnt les pone precio por entidad.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CntFacturable (
    idCntFacturable int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(200) NULL,
    idTipIva int NULL,
    Precio float NULL
)
GO
INSERT INTO CntFacturable (idCntFacturable, Descripcion, idTipIva, Precio) VALUES
(1700, N'Consulta médica', 1, 40), (1701, N'Sesión de fisioterapia', 1, 30), (1702, N'Revisión', 1, 25)
GO
