-- Retenciones de IRPF (combo tipirpf de las facturas; 042 lee la columna 2, el porcentaje). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipIRPF (
    idTipIRPF int NOT NULL PRIMARY KEY,
    DesTipIRPF nvarchar(100) NULL,
    ValorReal float NULL
)
GO
INSERT INTO TipIRPF (idTipIRPF, DesTipIRPF, ValorReal) VALUES (0, N'', 0), (1, N'Sin retención', 0), (2, N'Profesional 15%', 15), (3, N'Profesional 7%', 7)
GO
EXEC sp_addextendedproperty N'MS_Description', N'Retenciones de IRPF', N'SCHEMA', N'dbo', N'TABLE', N'TipIRPF'
GO
