-- Días de pago (combo/búsqueda tipdiapago de entidades, pacientes y facturas). Fila 0 en blanco.
-- Dia: el día del mes al que 026 lleva cada vencimiento (0 = sin día fijo).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipDiaPago (
    idTipDiaPago int NOT NULL PRIMARY KEY,
    DesTipDiaPago nvarchar(100) NULL,
    Dia int NULL
)
GO
INSERT INTO TipDiaPago (idTipDiaPago, DesTipDiaPago, Dia) VALUES (0, N'', 0), (1, N'Día 1', 1), (2, N'Día 5', 5), (3, N'Día 10', 10), (4, N'Día 15', 15), (5, N'Día 25', 25)
GO
EXEC sp_addextendedproperty N'MS_Description', N'Días de pago', N'SCHEMA', N'dbo', N'TABLE', N'TipDiaPago'
GO
