-- Dónde se aplica el IVA de una factura (combo tipaplicacioniva): NEGFacturacion lo lee como tipDesgloseIVA,
-- 0 = CABECERA, 1 = LINEA.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipAplicacionIVA (
    idTipAplicacionIVA int NOT NULL PRIMARY KEY,
    DesTipAplicacionIVA nvarchar(100) NULL
)
GO
INSERT INTO TipAplicacionIVA (idTipAplicacionIVA, DesTipAplicacionIVA) VALUES (0, N'En la cabecera'), (1, N'En cada línea')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Aplicación del IVA', N'SCHEMA', N'dbo', N'TABLE', N'TipAplicacionIVA'
GO
