-- Leyendas de agenda de cada profesional (005 PerLeyenda, 037): nombre, colores ARGB de fondo y letra por tipo de
-- cita; el orden de las columnas es el del INSERT sin lista de 005.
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
