-- Departamentos (etiquetas de pacientes). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipDepartamento (
    idTipDepartamento int NOT NULL PRIMARY KEY,
    DesTipDepartamento nvarchar(100) NULL
)
GO
INSERT INTO TipDepartamento (idTipDepartamento, DesTipDepartamento) VALUES
(0, N''), (1, N'Consultas externas'), (2, N'Rehabilitación'), (3, N'Ginecología')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Departamentos', N'SCHEMA', N'dbo', N'TABLE', N'TipDepartamento'
GO
