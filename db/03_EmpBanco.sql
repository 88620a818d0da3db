-- Cuentas bancarias de la empresa (pestaña empbanco de 002, columnas en el orden de sus Tag); la
-- predeterminada es el banco propio de la facturación (026, 041).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE EmpBanco (
    idEmpBanco int NOT NULL PRIMARY KEY,
    idEmpresa int NULL,
    Entidad nvarchar(4) NULL,
    Oficina nvarchar(4) NULL,
    DigitoControl nvarchar(2) NULL,
    NCuenta nvarchar(10) NULL,
    Sufijo nvarchar(3) NULL,
    Observaciones nvarchar(500) NULL,
    Predeterminado bit NOT NULL DEFAULT 0,
    idTipBanco int NULL
)
GO
INSERT INTO EmpBanco (idEmpBanco, Entidad, Oficina, DigitoControl, NCuenta, Predeterminado, idTipBanco) VALUES (1801, N'2100', N'0002', N'00', N'0000000002', 1, 1801)
GO
