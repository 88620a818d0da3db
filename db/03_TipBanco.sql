<<<<<<< HEAD
-- Bancos (combos tipbanco: id/des; la columna 2, Entidad, es el código de entidad que copian 052 y 002 a la
-- cuenta). Fila 0 en blanco.
=======
-- Bancos
>>>>>>> 1a4493012c5cfa8f559295ec5cd4d2a6654ae85f
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipBanco (
    idTipBanco int NOT NULL PRIMARY KEY,
<<<<<<< HEAD
    DesTipBanco nvarchar(100) NULL,
    Entidad nvarchar(4) NULL
)
GO
INSERT INTO TipBanco (idTipBanco, DesTipBanco, Entidad) VALUES
(0, N'', N''), (1601, N'Banco Santander', N'0049'), (1602, N'BBVA', N'0182'), (1603, N'CaixaBank', N'2100'),
(1604, N'Banco Sabadell', N'0081'), (1605, N'Bankinter', N'0128')
=======
    DesTipBanco nvarchar(100) NULL
)
GO
INSERT INTO TipBanco (idTipBanco, DesTipBanco) VALUES
(1, N'Banco Uno'), (2, N'Caja Dos')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Bancos', N'SCHEMA', N'dbo', N'TABLE', N'TipBanco'
>>>>>>> 1a4493012c5cfa8f559295ec5cd4d2a6654ae85f
GO
