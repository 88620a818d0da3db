-- Sistemas de facturación de las entidades (combo tipsistemafacturacion). NEGFacturacion agrupa por
-- idTipSistemaFacturacionReal: 1 por paciente, 2 por paciente y diagnóstico, 3 por empresa final, 4 por entidad,
-- 5 por tratamiento, 6 por tratamiento cerrado. Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipSistemaFacturacion (
    idTipSistemaFacturacion int NOT NULL PRIMARY KEY,
    DesTipSistemaFacturacion nvarchar(100) NULL,
    idTipSistemaFacturacionReal int NULL
)
GO
INSERT INTO TipSistemaFacturacion (idTipSistemaFacturacion, DesTipSistemaFacturacion, idTipSistemaFacturacionReal) VALUES
(0, N'', 0), (1, N'Por paciente', 1), (2, N'Por paciente y diagnóstico', 2), (3, N'Por empresa final', 3), (4, N'Por entidad facturable', 4),
(5, N'Por tratamiento', 5), (6, N'Por tratamiento cerrado', 6), (7, N'Por paciente y diagnóstico con asistencias', 2), (8, N'Por expediente', 2)
GO
EXEC sp_addextendedproperty N'MS_Description', N'Sistemas de facturación', N'SCHEMA', N'dbo', N'TABLE', N'TipSistemaFacturacion'
GO
