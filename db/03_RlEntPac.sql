-- Entidad facturable de cada paciente (038 vincular entidad: INSERT por posición; Activo = la vigente).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE RlEntPac (
    idRlEntPac int NOT NULL PRIMARY KEY,
    idEntFacturable int NULL,
    idPaciente int NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL,
    Tarjeta nvarchar(50) NULL,
    Activo int NULL DEFAULT 1
)
GO
INSERT INTO RlEntPac (idRlEntPac, idEntFacturable, idPaciente, FecInicio, Activo) VALUES (1500, 1701, 1500, '2026-01-01', 1)
GO
