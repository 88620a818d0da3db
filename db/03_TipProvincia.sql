-- Provincias. Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipProvincia (
    idTipProvincia int NOT NULL PRIMARY KEY,
    DesTipProvincia nvarchar(100) NULL
)
GO
INSERT INTO TipProvincia (idTipProvincia, DesTipProvincia) VALUES
(0, N''), (1, N'Madrid'), (2, N'Barcelona'), (3, N'Valencia'), (4, N'Sevilla')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Provincias', N'SCHEMA', N'dbo', N'TABLE', N'TipProvincia'
GO
