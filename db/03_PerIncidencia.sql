-- Incidencias del personal (bajas, vacaciones: pestaña perincidencia de 052, columnas en el orden de sus Tag;
-- la agenda médica, 037, lee FecInicio, FecFin y NumDias).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PerIncidencia (
    idPerIncidencia int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL,
    NumDias int NULL,
    idTipIncidencia int NULL,
    idTipEstadoIncidencia int NULL,
    Observaciones nvarchar(500) NULL
)
GO
