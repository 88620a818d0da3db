-- Entidades facturables de cada paciente (RlEntPac): una activa (Activo=1) con su tarjeta; la cita (036/037) la
-- busca, cambia y guarda la tarjeta; pestañas rlentpac de pacientes (051) y entidades (040). Filas 1200..1299.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE RlEntPac (
    idRlEntPac int NOT NULL PRIMARY KEY,
    idEntFacturable int NULL,
    idPaciente int NULL,
    FecInicio datetime NULL,
    Activo bit NOT NULL DEFAULT 0,
    Tarjeta nvarchar(50) NULL
)
GO
