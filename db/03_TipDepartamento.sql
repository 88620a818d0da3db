-- Departamentos (combos tipdepartamento: id/des; CfgGrupo (022 grupos de usuarios), PerAnexo y las etiquetas de
-- pacientes los usan; 1 = fisioterapia, los fisioterapeutas de 038). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipDepartamento (
    idTipDepartamento int NOT NULL PRIMARY KEY,
    DesTipDepartamento nvarchar(100) NULL
)
GO
INSERT INTO TipDepartamento (idTipDepartamento, DesTipDepartamento) VALUES
(0, N''), (1, N'Fisioterapia'), (2, N'Medicina'), (3, N'Enfermería'), (4, N'Administración')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Departamentos', N'SCHEMA', N'dbo', N'TABLE', N'TipDepartamento'
GO
