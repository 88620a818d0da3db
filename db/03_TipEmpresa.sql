-- Empresas de la clínica (combo tipempresa de la cabecera del paciente). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipEmpresa (
    idTipEmpresa int NOT NULL PRIMARY KEY,
    DesTipEmpresa nvarchar(100) NULL
)
GO
INSERT INTO TipEmpresa (idTipEmpresa, DesTipEmpresa) VALUES
(0, N''), (1, N'Clínica principal')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Empresas de la clínica', N'SCHEMA', N'dbo', N'TABLE', N'TipEmpresa'
GO
