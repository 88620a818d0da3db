-- Habitaciones de cada planta, con su tipo (precio en TipHabitacion; 010 y 020 las leen). Filas de ejemplo 1601-1602.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CfgPlaHabitacion (
    idCfgPlaHabitacion int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(100) NULL,
    idTipHabitacion int NULL,
    idCfgPlanta int NULL
)
GO
INSERT INTO CfgPlaHabitacion (idCfgPlaHabitacion, Descripcion, idTipHabitacion, idCfgPlanta) VALUES
(1601, N'Habitación 101', 1, 1601), (1602, N'Habitación 102', 2, 1601)
GO
