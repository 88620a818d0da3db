-- Tipos de entidad facturable (combo tipentidad del anexo de la entidad). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipEntidad (
    idTipEntidad int NOT NULL PRIMARY KEY,
    DesTipEntidad nvarchar(100) NULL
)
GO
INSERT INTO TipEntidad (idTipEntidad, DesTipEntidad) VALUES (0, N''), (1, N'Aseguradora'), (2, N'Mutua'), (3, N'Empresa'), (4, N'Organismo público'), (5, N'Privado')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de entidad', N'SCHEMA', N'dbo', N'TABLE', N'TipEntidad'
GO
