-- Líneas de las facturas de venta (FaVentaLin): columnas de usp_FaVentaLin_Insert (041 FaVentaLin.Save) en su orden;
-- idAlVentaLin, el albarán de la línea (013).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE FaVentaLin (
    idFaVentaLin int NOT NULL PRIMARY KEY,
    idFaVenta int NOT NULL,
    Orden int NULL,
    idCntFacturable int NULL,
    DesLinea nvarchar(4000) NULL,
    Cantidad int NULL DEFAULT 1,
    PreUni float NULL DEFAULT 0,
    Subtotal float NULL DEFAULT 0,
    DescPor float NULL DEFAULT 0,
    DescEur float NULL DEFAULT 0,
    idTipIva int NULL,
    IVAEuros float NULL DEFAULT 0,
    Total float NULL DEFAULT 0,
    Observaciones nvarchar(4000) NULL,
    idTipEstadoFaVentaLin int NULL,
    idAlVentaLin int NULL
)
GO
