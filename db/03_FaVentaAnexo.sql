-- Anexo de las facturas de venta (pestaña faventaanexo de 042, columnas en el orden de sus Tag): la configuración
-- de factura de la entidad en el momento de facturar y el banco propio (idEmpBanco, DesEmpBanco) que escribe 041.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE FaVentaAnexo (
    idFaVentaAnexo int NOT NULL PRIMARY KEY,
    idFaVenta int NULL,
    idTipSistemaFacturacion int NULL,
    idTipCodificacion int NULL,
    Periodo bit NOT NULL DEFAULT 0,
    idTipAplicacionIVA int NULL,
    NumExpediente nvarchar(50) NULL,
    VerNumExpediente bit NOT NULL DEFAULT 0,
    NumAutorizacion bit NOT NULL DEFAULT 0,
    Asegurado bit NOT NULL DEFAULT 0,
    NumSesiones bit NOT NULL DEFAULT 0,
    PrecioUnitario bit NOT NULL DEFAULT 0,
    TratamientoCerrado bit NOT NULL DEFAULT 0,
    HospitalProcedencia bit NOT NULL DEFAULT 0,
    MedicoProcedencia bit NOT NULL DEFAULT 0,
    Paciente bit NOT NULL DEFAULT 0,
    idEmpBanco int NULL,
    DesEmpBanco nvarchar(200) NULL
)
GO
