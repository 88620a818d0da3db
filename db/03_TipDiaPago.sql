-- Días de pago (combo/búsqueda tipdiapago de entidades, pacientes y facturas). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipDiaPago (
    idTipDiaPago int NOT NULL PRIMARY KEY,
    DesTipDiaPago nvarchar(100) NULL
)
GO
INSERT INTO TipDiaPago (idTipDiaPago, DesTipDiaPago) VALUES (0, N''), (1, N'Día 1'), (2, N'Día 5'), (3, N'Día 10'), (4, N'Día 15'), (5, N'Día 25')
GO
