-- Pruebas solicitadas de la historia (pestaña hispruebassolicitadas de 049; 7 y 8 el episodio elegido)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HisPruebasSolicitadas (
    idHisPruebasSolicitadas int NOT NULL PRIMARY KEY,
    idHistoriaClinica int NULL,
    idTipEspMed int NULL,
    idTipHisPrueba int NULL,
    Fecha datetime NULL,
    Observaciones nvarchar(1000) NULL,
    Resultado nvarchar(1000) NULL,
    idHisEpisodioClinico int NULL,
    DescripcionEpisodioClinico nvarchar(1000) NULL
)
GO
