-- Tipos de IVA (TipIva): ValorReal es el porcentaje (026 FinancieroEA, 031 Financiero, 041, 042).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipIva (
    idTipIva int NOT NULL PRIMARY KEY,
    DesTipIva nvarchar(50) NULL,
    ValorReal float NULL DEFAULT 0
)
GO
INSERT INTO TipIva (idTipIva, DesTipIva, ValorReal) VALUES (0, N'Exento', 0), (1, N'General 21%', 21), (2, N'Reducido 10%', 10), (3, N'Superreducido 4%', 4)
GO
