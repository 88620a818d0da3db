-- Relación entidad facturable - paciente (038 inserta con VALUES en este orden; 036/037/042 leen Tarjeta y Activo; las fichas de paciente y de entidad la editan en su pestaña rlentpac)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE RlEntPac (
    idRlEntPac int NOT NULL PRIMARY KEY,
    idEntFacturable int NULL,
    idPaciente int NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL,
    Tarjeta nvarchar(50) NULL,
    Activo bit NOT NULL DEFAULT 1
)
GO
INSERT INTO RlEntPac (idRlEntPac, idEntFacturable, idPaciente, FecInicio, Activo) VALUES (1500, 1701, 1500, '01/01/2026', 1)
GO
