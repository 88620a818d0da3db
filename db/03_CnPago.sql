-- Condiciones de pago (sus periodos en CnPPeriodo).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CnPago (
    idCnPago int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(100) NULL,
    RecargoFinanciero float NULL,
    DtoProntoPago float NULL
)
GO
INSERT INTO CnPago (idCnPago, Descripcion, RecargoFinanciero, DtoProntoPago) VALUES (1801, N'30 y 60 días', 0, 0)
GO
