<<<<<<< HEAD
-- Departamentos (combos tipdepartamento: id/des; CfgGrupo y PerAnexo los usan; 1 = fisioterapia, los
-- fisioterapeutas de 038). Fila 0 en blanco.
=======
-- Departamentos (etiquetas de pacientes)
>>>>>>> 1a4493012c5cfa8f559295ec5cd4d2a6654ae85f
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipDepartamento (
    idTipDepartamento int NOT NULL PRIMARY KEY,
    DesTipDepartamento nvarchar(100) NULL
)
GO
INSERT INTO TipDepartamento (idTipDepartamento, DesTipDepartamento) VALUES
<<<<<<< HEAD
(0, N''), (1, N'Fisioterapia'), (2, N'Medicina'), (3, N'Enfermería'), (4, N'Administración')
=======
(1, N'Consultas externas'), (2, N'Rehabilitación'), (3, N'Ginecología')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Departamentos', N'SCHEMA', N'dbo', N'TABLE', N'TipDepartamento'
>>>>>>> 1a4493012c5cfa8f559295ec5cd4d2a6654ae85f
GO
