-- Tipos de domicilio (combos de 051 y 038: SELECT * FROM TipDomicilio, idTipDomicilio / DesTipDomicilio).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipDomicilio (
    idTipDomicilio int NOT NULL PRIMARY KEY,
    DesTipDomicilio nvarchar(100) NULL
)
GO
INSERT INTO TipDomicilio (idTipDomicilio, DesTipDomicilio) VALUES (0, N''), (1500, N'Habitual'), (1501, N'Temporal')
GO
