<<<<<<< HEAD
-- Formas de contacto (combos tipcontacto: id/des). Fila 0 en blanco.
=======
-- Tipos de contacto (teléfono, móvil, correo)
>>>>>>> 1a4493012c5cfa8f559295ec5cd4d2a6654ae85f
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipContacto (
    idTipContacto int NOT NULL PRIMARY KEY,
    DesTipContacto nvarchar(100) NULL
)
GO
INSERT INTO TipContacto (idTipContacto, DesTipContacto) VALUES
<<<<<<< HEAD
(0, N''), (1601, N'Teléfono'), (1602, N'Móvil'), (1603, N'Fax'), (1604, N'Email'), (1605, N'Web')
=======
(1, N'Teléfono'), (2, N'Móvil'), (3, N'Correo electrónico'), (4, N'Fax')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de contacto', N'SCHEMA', N'dbo', N'TABLE', N'TipContacto'
>>>>>>> 1a4493012c5cfa8f559295ec5cd4d2a6654ae85f
GO
