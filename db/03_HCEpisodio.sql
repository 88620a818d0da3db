-- Episodios clínicos de una historia (037 frmEpiClinico: insertarId crea la fila con idHC e idHCEpisodio y un
-- UPDATE la completa; Cronico y Resumen llegan como '0'/'1').
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HCEpisodio (
    idHCEpisodio int NOT NULL PRIMARY KEY,
    idHC int NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL,
    Cronico bit NULL,
    EpisodioClinico nvarchar(max) NULL,
    idPersonal int NULL,
    idTipEspMed int NULL,
    Resumen bit NULL
)
GO
