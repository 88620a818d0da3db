-- Periodicidad de los envases de un tratamiento (combo tipperiocidad; Factor = días que cubre cada unidad del envase). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipPeriocidad (
    idTipPeriocidad int NOT NULL PRIMARY KEY,
    DesTipPeriocidad nvarchar(100) NULL,
    Factor float NULL
)
GO
INSERT INTO TipPeriocidad (idTipPeriocidad, DesTipPeriocidad, Factor) VALUES
(0, N'', 0), (1, N'Diaria', 1), (2, N'Semanal', 7), (3, N'Mensual', 30)
GO
EXEC sp_addextendedproperty N'MS_Description', N'Periodicidad de los envases de un tratamiento', N'SCHEMA', N'dbo', N'TABLE', N'TipPeriocidad'
GO
