-- Tipos de contacto (combos de 051 y 038: SELECT * FROM TipContacto, idTipContacto / DesTipContacto).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipContacto (
    idTipContacto int NOT NULL PRIMARY KEY,
    DesTipContacto nvarchar(100) NULL
)
GO
INSERT INTO TipContacto (idTipContacto, DesTipContacto) VALUES (0, N''), (1500, N'Teléfono'), (1501, N'Móvil'), (1502, N'Correo electrónico')
GO
