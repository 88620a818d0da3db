-- Domicilios del paciente, pestaña pacdomicilio de 051 (orden de los Tag)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PacDomicilio (
    idPacDomicilio int NOT NULL PRIMARY KEY,
    idPaciente int NULL,
    idTipDomicilio int NULL,
    Domicilio nvarchar(150) NULL,
    Poblacion nvarchar(100) NULL,
    idTipProvincia int NULL,
    CP nvarchar(10) NULL,
    Predeterminado bit NOT NULL DEFAULT 0
)
GO
