-- Antecedentes personales de la historia (pestaña hisantecedentespersonal de 049)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HisAntecedentesPersonal (
    idHisAntecedentesPersonal int NOT NULL PRIMARY KEY,
    idHistoriaClinica int NULL,
    Medicos nvarchar(2000) NULL,
    Quirurjicos nvarchar(2000) NULL
)
GO
