-- Tipos de diagnóstico (combo tipdiagnostico de la historia clínica). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipDiagnostico (
    idTipDiagnostico int NOT NULL PRIMARY KEY,
    DesTipDiagnostico nvarchar(100) NULL
)
GO
INSERT INTO TipDiagnostico (idTipDiagnostico, DesTipDiagnostico) VALUES
(0, N''), (1, N'Principal'), (2, N'Secundario'), (3, N'De sospecha')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de diagnóstico', N'SCHEMA', N'dbo', N'TABLE', N'TipDiagnostico'
GO
