-- Agenda: entradas (AgeDiario) y sus personas (RLAgePer); las escriben la agenda y los avisos de las fichas.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE AgeDiario (
    idAgeDiario int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(max) NULL,
    Fecha datetime NULL,
    HoraInicio nvarchar(5) NULL,
    HoraFinal nvarchar(5) NULL,
    Asunto nvarchar(255) NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL,
    DiasAntelacion int NULL,
    idTablaRel int NULL,
    NomTablaRel nvarchar(100) NULL,
    NomFormulario nvarchar(100) NULL
)
GO
CREATE TABLE RLAgePer (
    idRLAgePer int NOT NULL PRIMARY KEY,
    idAgeDiario int NOT NULL,
    idPersonal int NULL,
    Propietario bit NOT NULL DEFAULT 0,
    Leido bit NOT NULL DEFAULT 0,
    Confirmado bit NOT NULL DEFAULT 0,
    idPerLeyenda int NULL,
    Hecho bit NOT NULL DEFAULT 0
)
GO
