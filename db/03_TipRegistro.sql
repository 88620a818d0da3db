-- Sistema de registro de la cita (combo tipregistro: teléfono, presencial...). La fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipRegistro (
    idTipRegistro int NOT NULL PRIMARY KEY,
    DesTipRegistro nvarchar(100) NULL
)
GO
INSERT INTO TipRegistro (idTipRegistro, DesTipRegistro) VALUES (0, N''), (1, N'Teléfono'), (2, N'Presencial'), (3, N'Web')
GO
