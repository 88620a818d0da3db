-- Líneas de las facturas de venta (041/042 conceptos facturables; 026 materiales y albarán de origen).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE FaVentaLin (
    idFaVentaLin int NOT NULL PRIMARY KEY,
    idFaVenta int NOT NULL,
    Orden int NULL,
    idMaterial int NULL,
    idCntFacturable int NULL,
    DesLinea nvarchar(255) NULL,
    Cantidad float NULL,
    PreUni float NULL,
    idTipEstadoFaVentaLin int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL,
    idTipIva int NULL, IVAEuros float NULL, Total float NULL,
    Observaciones nvarchar(max) NULL,
    idAlVentaLin int NULL,
    NombreTarifa nvarchar(100) NULL,
    SeguimientoPrecio nvarchar(100) NULL,
    idAlmacen int NULL,
    idTipEstadoStock int NULL
)
GO
