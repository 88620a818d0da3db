-- Configuración de factura de la entidad facturable (pestaña entcnffactura de 040): sistema de facturación,
-- codificación, dónde va el IVA (0 cabecera, 1 línea) y qué datos salen en la factura.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE EntCnfFactura (
    idEntCnfFactura int NOT NULL PRIMARY KEY,
    idEntFacturable int NULL,
    idTipSistemaFacturacion int NULL,
    idTipCodificacion int NULL,
    idTipAplicacionIVA int NULL DEFAULT 0,
    Periodo bit NOT NULL DEFAULT 0,
    NumExpediente bit NOT NULL DEFAULT 0,
    NumAutorizacion bit NOT NULL DEFAULT 0,
    Asegurado bit NOT NULL DEFAULT 0,
    NumSesiones bit NOT NULL DEFAULT 0,
    PrecioUnitario bit NOT NULL DEFAULT 0,
    TratamientoCerrado bit NOT NULL DEFAULT 0,
    HospitalProcedencia bit NOT NULL DEFAULT 0,
    MedicoProcedencia bit NOT NULL DEFAULT 0,
    Paciente bit NOT NULL DEFAULT 0
)
GO
INSERT INTO EntCnfFactura (idEntCnfFactura, idEntFacturable, idTipSistemaFacturacion, idTipCodificacion, idTipAplicacionIVA) VALUES
(1700, 1700, 1, 1, 0), (1701, 1701, 4, 1, 0), (1702, 1702, 1, 1, 1)
GO
