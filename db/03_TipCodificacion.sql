-- Codificaciones de las facturas de una entidad (combo tipcodificacion). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipCodificacion (
    idTipCodificacion int NOT NULL PRIMARY KEY,
    DesTipCodificacion nvarchar(100) NULL
)
GO
INSERT INTO TipCodificacion (idTipCodificacion, DesTipCodificacion) VALUES (0, N''), (1, N'Propia'), (2, N'Prot10'), (3, N'CIE-10')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Codificaciones', N'SCHEMA', N'dbo', N'TABLE', N'TipCodificacion'
GO
