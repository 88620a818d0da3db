-- Cuotas igualadas de los pacientes (041: la facturación de igualados factura su importe por periodo; PRINCIPAL e
-- IDPACIENTEPRINCIPAL agrupan a los familiares bajo el paciente que paga).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PacIgualado (
    idPacIgualado int NOT NULL PRIMARY KEY,
    idPaciente int NULL,
    PRINCIPAL bit NOT NULL DEFAULT 1,
    IDPACIENTEPRINCIPAL int NULL,
    ACTIVO bit NOT NULL DEFAULT 1,
    idCntFacturable int NULL,
    DesCntFacturable nvarchar(200) NULL,
    Importe float NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL
)
GO
