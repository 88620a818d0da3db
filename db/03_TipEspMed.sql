-- Especialidades médicas (combo tipespmed de las pruebas solicitadas). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipEspMed (
    idTipEspMed int NOT NULL PRIMARY KEY,
    DesTipEspMed nvarchar(100) NULL
)
GO
INSERT INTO TipEspMed (idTipEspMed, DesTipEspMed) VALUES
(0, N''), (1, N'Medicina general'), (2, N'Ginecología'), (3, N'Otorrinolaringología'), (4, N'Traumatología')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Especialidades médicas', N'SCHEMA', N'dbo', N'TABLE', N'TipEspMed'
GO
