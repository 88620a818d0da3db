-- Tipos de IVA: ValorReal en tanto por ciento, RE el recargo de equivalencia.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipIva (
    idTipIva int NOT NULL PRIMARY KEY,
    DesTipIva nvarchar(50) NULL,
    ValorReal float NULL,
    RE float NULL
)
GO
INSERT INTO TipIva (idTipIva, DesTipIva, ValorReal, RE) VALUES (0, N'', 0, 0), (1801, N'General 21%', 21, 5.2)
GO
