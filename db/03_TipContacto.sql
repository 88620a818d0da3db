-- Formas de contacto (combos tipcontacto: id/des). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipContacto (
    idTipContacto int NOT NULL PRIMARY KEY,
    DesTipContacto nvarchar(100) NULL
)
GO
INSERT INTO TipContacto (idTipContacto, DesTipContacto) VALUES
(0, N''), (1, N'Teléfono'), (2, N'Móvil'), (3, N'Correo electrónico'), (4, N'Fax')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de contacto', N'SCHEMA', N'dbo', N'TABLE', N'TipContacto'
GO
