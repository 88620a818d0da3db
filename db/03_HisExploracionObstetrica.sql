-- Exploración obstétrica de la historia (pestaña hisexploracionobstetrica de 049)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HisExploracionObstetrica (
    idHisExploracionObstetrica int NOT NULL PRIMARY KEY,
    idHistoriaClinica int NULL,
    Peso nvarchar(20) NULL,
    Talla nvarchar(20) NULL,
    FUR datetime NULL,
    Ecografia nvarchar(2000) NULL,
    idHisEpisodioClinico int NULL,
    DescripcionEpisodioClinico nvarchar(1000) NULL
)
GO
