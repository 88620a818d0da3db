-- Anotaciones internas de la historia (pestaña hisanotacionesinternas de 049)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HisAnotacionesInternas (
    idHisAnotacionesInternas int NOT NULL PRIMARY KEY,
    idHistoriaClinica int NULL,
    Fecha datetime NULL,
    Anotacion nvarchar(2000) NULL
)
GO
