-- Tipos de documento de identidad (combos de 051 y 038: SELECT * FROM TipIdentificacion, idTipIdentificacion / DesTipIdentificacion).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipIdentificacion (
    idTipIdentificacion int NOT NULL PRIMARY KEY,
    DesTipIdentificacion nvarchar(100) NULL
)
GO
INSERT INTO TipIdentificacion (idTipIdentificacion, DesTipIdentificacion) VALUES (0, N''), (1500, N'DNI'), (1501, N'NIE'), (1502, N'Pasaporte')
GO
