-- Bancos.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipBanco (
    idTipBanco int NOT NULL PRIMARY KEY,
    DesTipBanco nvarchar(100) NULL
)
GO
INSERT INTO TipBanco (idTipBanco, DesTipBanco) VALUES (0, N''), (1801, N'Banco del Ejemplo')
GO
