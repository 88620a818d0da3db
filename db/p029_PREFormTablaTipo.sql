-- Listas de valores (tablas Tip*) que mantiene FormTablaTipo desde el menú de los combos de las fichas:
-- su nombre visible (MS_Description) y las que usan las primeras pantallas (CfgContador, Prot10, DiagCIE10).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipSexo (
    idTipSexo int NOT NULL PRIMARY KEY,
    DesTipSexo nvarchar(50) NULL
)
GO
INSERT INTO TipSexo (idTipSexo, DesTipSexo) VALUES (0, N''), (1, N'Hombre'), (2, N'Mujer'), (3, N'Ambos')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de contador', N'SCHEMA', N'dbo', N'TABLE', N'TipContador'
GO
EXEC sp_addextendedproperty N'MS_Description', N'Sexo', N'SCHEMA', N'dbo', N'TABLE', N'TipSexo'
GO
