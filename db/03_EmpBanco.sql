-- Cuentas bancarias de la empresa (la predeterminada es el banco propio de facturas, cobros y pagos).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE EmpBanco (
    idEmpBanco int NOT NULL PRIMARY KEY,
    idTipBanco int NULL,
    Entidad nvarchar(4) NULL,
    Oficina nvarchar(4) NULL,
    DigitoControl nvarchar(2) NULL,
    NCuenta nvarchar(10) NULL,
    Predeterminado bit NOT NULL DEFAULT 0
)
GO
INSERT INTO EmpBanco (idEmpBanco, idTipBanco, Entidad, Oficina, DigitoControl, NCuenta, Predeterminado) VALUES (1801, 1801, N'2100', N'0002', N'00', N'0000000002', 1)
GO
