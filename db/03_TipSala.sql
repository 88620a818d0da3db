-- Salas o consultas (combo tipsala de la cita, PerConsulta de 036, AvisoTV de 034). La fila 0 es sin sala.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipSala (
    idTipSala int NOT NULL PRIMARY KEY,
    DesTipSala nvarchar(100) NULL
)
GO
INSERT INTO TipSala (idTipSala, DesTipSala) VALUES (0, N''), (1, N'Consulta 1'), (2, N'Consulta 2'), (3, N'Sala de curas')
GO
