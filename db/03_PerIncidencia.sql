-- Ausencias del profesional (pestaña perincidencia de 052; el calendario de la agenda 037 marca NumDias desde FecInicio).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PerIncidencia (
    idPerIncidencia int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL,
    NumDias int NULL,
    Descripcion nvarchar(255) NULL
)
GO
