-- Cuentas bancarias de los clientes (la predeterminada pasa a los documentos y cobros).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CliBanco (
    idCliBanco int NOT NULL PRIMARY KEY,
    idCliente int NOT NULL,
    idTipBanco int NULL,
    Entidad nvarchar(4) NULL,
    Oficina nvarchar(4) NULL,
    DigitoControl nvarchar(2) NULL,
    NCuenta nvarchar(10) NULL,
    Predeterminado bit NOT NULL DEFAULT 0
)
GO
INSERT INTO CliBanco (idCliBanco, idCliente, idTipBanco, Entidad, Oficina, DigitoControl, NCuenta, Predeterminado) VALUES (1801, 1801, 1801, N'2100', N'0001', N'00', N'0000000001', 1)
GO
