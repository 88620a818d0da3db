-- Tipos de IVA (combos tipiva: id/des; 042 lee ValorReal y la columna 3, el recargo de equivalencia; 026 lo lee como RE). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipIva (
    idTipIva int NOT NULL PRIMARY KEY,
    DesTipIva nvarchar(100) NULL,
    ValorReal float NULL,
    RecargoEquivalencia float NULL,
    RE float NULL
)
GO
INSERT INTO TipIva (idTipIva, DesTipIva, ValorReal, RecargoEquivalencia, RE) VALUES
(0, N'', 0, 0, 0), (1, N'Exento', 0, 0, 0), (2, N'Superreducido 4%', 4, 0.5, 0.5), (3, N'Reducido 10%', 10, 1.4, 1.4), (4, N'General 21%', 21, 5.2, 5.2)
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de IVA', N'SCHEMA', N'dbo', N'TABLE', N'TipIva'
GO
