-- Antecedentes personales y familiares de una historia clínica (037 frmAntecedentes lee las columnas 0, 2 y 3).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HCAntecedentes (
    idHCAntecedentes int NOT NULL PRIMARY KEY,
    idHC int NULL,
    AntPersonales nvarchar(max) NULL,
    AntFamiliares nvarchar(max) NULL
)
GO
