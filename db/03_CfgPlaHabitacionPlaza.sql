-- Plazas (camas) de cada habitación: estado 0 libre, 1 reservada, 2 ocupada, y el residente que la ocupa (010 las
-- asigna; 020 muestra la del residente). Ejemplo: el residente 1601 en la plaza 1601; 1602 y 1603 libres.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CfgPlaHabitacionPlaza (
    idCfgPlaHabitacionPlaza int NOT NULL PRIMARY KEY,
    idCfgPlaHabitacion int NULL,
    Descripcion nvarchar(100) NULL,
    idTipPlaza int NULL,
    idTipEstadoPlaza int NOT NULL DEFAULT 0,
    idResidente int NULL
)
GO
INSERT INTO CfgPlaHabitacionPlaza (idCfgPlaHabitacionPlaza, idCfgPlaHabitacion, Descripcion, idTipPlaza, idTipEstadoPlaza, idResidente) VALUES
(1601, 1601, N'Cama A', 1, 2, 1601), (1602, 1601, N'Cama B', 1, 0, NULL), (1603, 1602, N'Cama A', 2, 0, NULL)
GO
