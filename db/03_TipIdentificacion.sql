-- Tipos de documento de identidad (combo tipidentificacion de pacientes; 1 DNI y 2 NIF llevan letra de control). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipIdentificacion (
    idTipIdentificacion int NOT NULL PRIMARY KEY,
    DesTipIdentificacion nvarchar(100) NULL
)
GO
INSERT INTO TipIdentificacion (idTipIdentificacion, DesTipIdentificacion) VALUES
(0, N''), (1, N'DNI'), (2, N'NIF'), (3, N'NIE'), (4, N'Pasaporte')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de documento de identidad', N'SCHEMA', N'dbo', N'TABLE', N'TipIdentificacion'
GO
