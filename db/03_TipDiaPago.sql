-- Días de pago: Dia es el día del mes al que se lleva cada vencimiento (0 = sin día fijo).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipDiaPago (
    idTipDiaPago int NOT NULL PRIMARY KEY,
    DesTipDiaPago nvarchar(50) NULL,
    Dia int NULL
)
GO
INSERT INTO TipDiaPago (idTipDiaPago, DesTipDiaPago, Dia) VALUES (0, N'', 0), (1801, N'Día 10', 10), (1802, N'Día 25', 25)
GO
