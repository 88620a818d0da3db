-- Leyendas de la agenda de cada persona (005 PerLeyenda: id, persona, nombre, colores de fondo y de letra como
-- ARGB, tipo de cita; 037 las lista; 052 muestra la pestaña perleyenda como ventana interna).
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
