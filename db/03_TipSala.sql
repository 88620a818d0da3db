-- Salas de consulta (TipSala): la cita las elige (036/037, SELECT * con el id en la columna 0), la consulta
-- del profesional las asigna y la pantalla de la sala de espera (034) muestra su nombre.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipSala (
    idTipSala int NOT NULL PRIMARY KEY,
    DesTipSala nvarchar(100) NULL
)
GO
INSERT INTO TipSala (idTipSala, DesTipSala) VALUES (1100, N'Consulta 1'), (1101, N'Consulta 2')
GO
