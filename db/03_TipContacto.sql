-- Formas de contacto (combos tipcontacto: id/des). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipContacto (
    idTipContacto int NOT NULL PRIMARY KEY,
    DesTipContacto nvarchar(100) NULL
)
GO
INSERT INTO TipContacto (idTipContacto, DesTipContacto) VALUES
(0, N''), (1601, N'Teléfono'), (1602, N'Móvil'), (1603, N'Fax'), (1604, N'Email'), (1605, N'Web')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de contacto', N'SCHEMA', N'dbo', N'TABLE', N'TipContacto'
GO
