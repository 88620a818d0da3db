-- Tipos de documento de una entidad facturable (combo tipdocentidad). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipDocEntidad (
    idTipDocEntidad int NOT NULL PRIMARY KEY,
    DesTipDocEntidad nvarchar(100) NULL
)
GO
INSERT INTO TipDocEntidad (idTipDocEntidad, DesTipDocEntidad) VALUES (0, N''), (1, N'Contrato'), (2, N'Tarifa'), (3, N'Otro')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de documento de entidad', N'SCHEMA', N'dbo', N'TABLE', N'TipDocEntidad'
GO
