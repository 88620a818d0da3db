-- Cobros de las facturas de venta, uno por periodo de su condición de pago (026 Cobros).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE GstCobro (
    idGstCobro int NOT NULL PRIMARY KEY,
    idFaVenta int NULL,
    FechaFactura datetime NULL,
    FechaVencimiento datetime NULL,
    idCliente int NULL,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(100) NULL,
    idCliBanco int NULL,
    BancoCliente nvarchar(100) NULL,
    idCfgBanco int NULL,
    idTipSituacionCobro int NULL,
    Importe float NULL,
    idTipFormaPago int NULL,
    NumFactura nvarchar(50) NULL,
    ImporteFactura float NULL,
    idResDestFactura int NULL,
    idResidente int NULL,
    idResBanco int NULL,
    BancoResidente nvarchar(100) NULL,
    Observaciones nvarchar(max) NULL
)
GO
