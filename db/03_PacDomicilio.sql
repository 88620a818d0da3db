-- Domicilios del paciente (038 alta en línea).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PacDomicilio (
    idPacDomicilio int NOT NULL PRIMARY KEY,
    idPaciente int NULL,
    Domicilio nvarchar(200) NULL,
    Poblacion nvarchar(100) NULL,
    CP nvarchar(10) NULL,
    idTipProvincia int NULL,
    idTipDomicilio int NULL,
    Predeterminado int NULL DEFAULT 0
)
GO
