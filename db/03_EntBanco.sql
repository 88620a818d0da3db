-- Cuentas bancarias de la entidad facturable (pestaña entbanco de 040): la predeterminada es la que copian las
-- facturas (NEGFacturacion, 042).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE EntBanco (
    idEntBanco int NOT NULL PRIMARY KEY,
    idEntFacturable int NULL,
    idTipBanco int NULL,
    Entidad nvarchar(4) NULL,
    Oficina nvarchar(4) NULL,
    DigitoControl nvarchar(2) NULL,
    NCuenta nvarchar(10) NULL,
    Predeterminado bit NOT NULL DEFAULT 0
)
GO
