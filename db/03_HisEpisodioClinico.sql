-- Episodios clínicos del paciente (049 historia clínica; 038 lee Observaciones, su variante nueva Descripcion).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HisEpisodioClinico (
    idHisEpisodioClinico int NOT NULL PRIMARY KEY,
    idPaciente int NULL,
    Descripcion nvarchar(255) NULL,
    Observaciones nvarchar(1000) NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL,
    Cronico int NULL DEFAULT 0
)
GO
INSERT INTO HisEpisodioClinico (idHisEpisodioClinico, idPaciente, Descripcion, Observaciones, FecInicio) VALUES (1500, 1500, N'Lumbalgia', N'Lumbalgia', '2026-01-10')
GO
