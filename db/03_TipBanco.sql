-- Bancos. Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipBanco (
    idTipBanco int NOT NULL PRIMARY KEY,
    DesTipBanco nvarchar(100) NULL
)
GO
INSERT INTO TipBanco (idTipBanco, DesTipBanco) VALUES
(0, N''), (1, N'Banco Uno'), (2, N'Caja Dos')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Bancos', N'SCHEMA', N'dbo', N'TABLE', N'TipBanco'
GO
