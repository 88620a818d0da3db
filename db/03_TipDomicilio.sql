-- Tipos de domicilio. Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipDomicilio (
    idTipDomicilio int NOT NULL PRIMARY KEY,
    DesTipDomicilio nvarchar(100) NULL
)
GO
INSERT INTO TipDomicilio (idTipDomicilio, DesTipDomicilio) VALUES
(0, N''), (1, N'Habitual'), (2, N'Segunda residencia'), (3, N'Trabajo')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de domicilio', N'SCHEMA', N'dbo', N'TABLE', N'TipDomicilio'
GO
