-- Bancos (combos tipbanco: id/des; la columna 2, Entidad, es el código de entidad que copian 052 y 002 a la
-- cuenta). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipBanco (
    idTipBanco int NOT NULL PRIMARY KEY,
    DesTipBanco nvarchar(100) NULL,
    Entidad nvarchar(4) NULL
)
GO
INSERT INTO TipBanco (idTipBanco, DesTipBanco, Entidad) VALUES
(0, N'', N''), (1, N'Banco Uno', NULL), (2, N'Caja Dos', NULL), (1601, N'Banco Santander', N'0049'), (1602, N'BBVA', N'0182'),
(1603, N'CaixaBank', N'2100'), (1604, N'Banco Sabadell', N'0081'), (1605, N'Bankinter', N'0128'), (1801, N'Banco del Ejemplo', N'2100')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Bancos', N'SCHEMA', N'dbo', N'TABLE', N'TipBanco'
GO
