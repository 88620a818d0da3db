-- Condiciones de pago (búsqueda cnpago: columnas 0 id y 1 descripción; Financiero y 026 leen DtoProntoPago,
-- RecargoFinanciero y sus periodos, CnPPeriodo en p026). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CnPago (
    idCnPago int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(100) NULL,
    DtoProntoPago float NULL DEFAULT 0,
    RecargoFinanciero float NULL DEFAULT 0
)
GO
INSERT INTO CnPago (idCnPago, Descripcion, DtoProntoPago, RecargoFinanciero) VALUES
(0, N'', 0, 0), (1, N'Contado', 0, 0), (2, N'30 días', 0, 0), (3, N'Pronto pago 2%', 2, 0), (4, N'90 días con recargo 1,5%', 0, 1.5), (1801, N'30 y 60 días', 0, 0)
GO
