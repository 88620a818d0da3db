-- Episodios clínicos de la historia (pestaña hisepisodioclinico de 049: orden de los Tag)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HisEpisodioClinico (
    idHisEpisodioClinico int NOT NULL PRIMARY KEY,
    idHistoriaClinica int NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL,
    Cronico bit NOT NULL DEFAULT 0,
    Observaciones nvarchar(1000) NULL
)
GO
INSERT INTO HisEpisodioClinico (idHisEpisodioClinico, idHistoriaClinica, FecInicio, FecFin, Cronico, Observaciones) VALUES (1400, 1400, '01/02/2026', NULL, 0, N'Revisión anual')
GO
INSERT INTO HisEpisodioClinico (idHisEpisodioClinico, idHistoriaClinica, FecInicio, Observaciones) VALUES (1500, 1500, '10/01/2026', N'Lumbalgia')
GO
