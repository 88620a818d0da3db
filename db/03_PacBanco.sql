-- Cuentas bancarias del paciente, pestaña pacbanco de 051 (orden de los Tag)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PacBanco (
    idPacBanco int NOT NULL PRIMARY KEY,
    idPaciente int NULL,
    idTipBanco int NULL,
    Entidad nvarchar(4) NULL,
    Oficina nvarchar(4) NULL,
    DC nvarchar(2) NULL,
    Cuenta nvarchar(10) NULL,
    Predeterminado bit NOT NULL DEFAULT 0
)
GO
