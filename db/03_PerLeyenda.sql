-- Leyendas de colores de cada persona por tipo de cita (agenda 005, su mantenimiento PerLeyenda y la pestaña
-- de la ficha de personal 052). Los colores son enteros ARGB; los INSERT de la agenda van por posición.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PerLeyenda (
    idPerLeyenda int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    NomLeyenda nvarchar(100) NULL,
    ColorFondo int NULL,
    ColorLetra int NULL,
    idTipCita int NULL
)
GO
INSERT INTO PerLeyenda (idPerLeyenda, idPersonal, NomLeyenda, ColorFondo, ColorLetra, idTipCita) VALUES
(1104, 1, N'Mensaje', -657931, -16777216, 1), (1105, 1, N'Cita', -3342388, -16777216, 2), (1106, 1, N'Reunión', -13108, -16777216, 3), (1107, 1, N'Tarea', -2380, -16777216, 4),
(1100, 1100, N'Mensaje', -657931, -16777216, 1), (1101, 1100, N'Cita', -3342388, -16777216, 2), (1102, 1100, N'Reunión', -13108, -16777216, 3), (1103, 1100, N'Tarea', -2380, -16777216, 4)
GO
