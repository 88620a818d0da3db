-- Anexo del personal (pestaña peranexo de 052: columnas en el orden de los Tag txtperanexo_0..13). La agenda
-- (005) lista el personal con idTipEstadoPersonal = 1 y 038 los fisioterapeutas por idTipDepartamento = 1.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PerAnexo (
    idPerAnexo int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    FecNacimiento datetime NULL,
    Edad int NULL,
    NombreCorto nvarchar(50) NULL,
    idTipSexo int NULL,
    idTipDepartamento int NULL,
    Email nvarchar(100) NULL,
    Tecnico bit NOT NULL DEFAULT 0,
    idTipCatProfesional int NULL,
    NumColegiado nvarchar(20) NULL,
    NumTaquilla nvarchar(20) NULL,
    NumRopa nvarchar(20) NULL,
    Observaciones nvarchar(500) NULL,
    idTipEstadoPersonal int NULL DEFAULT 1
)
GO
INSERT INTO PerAnexo (idPerAnexo, idPersonal, idTipDepartamento, idTipEstadoPersonal) VALUES (1500, 1500, 1, 1), (1501, 1501, 2, 1)
GO
