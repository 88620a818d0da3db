-- Provincias (combos de 051 y 038: SELECT * FROM TipProvincia, idTipProvincia / DesTipProvincia).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipProvincia (
    idTipProvincia int NOT NULL PRIMARY KEY,
    DesTipProvincia nvarchar(100) NULL
)
GO
INSERT INTO TipProvincia (idTipProvincia, DesTipProvincia) VALUES (0, N''), (1500, N'Madrid'), (1501, N'Barcelona'), (1502, N'Valencia')
GO
