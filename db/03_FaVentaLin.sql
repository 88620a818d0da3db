-- Líneas de las facturas de venta: columnas 0..14 en el orden de usp_FaVentaLin_Insert y de los txtfaventalin_0..14
-- de 042; idAlVentaLin (albarán de origen) lo lee 013;
-- el material, la tarifa y el almacén los copia 026 del albarán.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE FaVentaLin (
    idFaVentaLin int NOT NULL PRIMARY KEY,
    idFaVenta int NULL,
    Orden int NULL,
    idCntFacturable int NULL,
    DesLinea nvarchar(4000) NULL,
    Cantidad float NULL,
    PreUni float NULL,
    Subtotal float NULL,
    DescPor float NULL,
    DescEur float NULL,
    idTipIva int NULL,
    IVAEuros float NULL,
    Total float NULL,
    Observaciones nvarchar(4000) NULL,
    idTipEstadoFaVentaLin int NULL,
    idAlVentaLin int NULL,
    idMaterial int NULL,
    NombreTarifa nvarchar(100) NULL,
    SeguimientoPrecio nvarchar(100) NULL,
    idAlmacen int NULL,
    idTipEstadoStock int NULL
)
GO
