-- Antecedentes ginecológicos de la historia (pestaña hisantecedentesginecologicos de 049)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HisAntecedentesGinecologicos (
    idHisAntecedentesGinecologicos int NOT NULL PRIMARY KEY,
    idHistoriaClinica int NULL,
    Antecedentes nvarchar(2000) NULL,
    Personales nvarchar(2000) NULL,
    GAV nvarchar(50) NULL,
    FUR nvarchar(50) NULL,
    TM nvarchar(50) NULL
)
GO
