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
