-- Exploración ginecológica de la historia (pestaña hisexploracionginecologica de 049)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HisExploracionGinecologica (
    idHisExploracionGinecologica int NOT NULL PRIMARY KEY,
    idHistoriaClinica int NULL,
    Exploracion nvarchar(2000) NULL,
    Ecografia nvarchar(2000) NULL,
    idHisEpisodioClinico int NULL,
    DescripcionEpisodioClinico nvarchar(1000) NULL
)
GO
