-- Conceptos facturables de una cita (AgeConcepto): el concepto de la entidad (RlEntCnt), la factura y la línea que lo
-- facturaron (041) y el pago con talón o datáfono. Orden de los INSERT sin lista de columnas (024, 037); Talon y
-- Datafono reciben CInt(Boolean) (-1 o 0).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE AgeConcepto (
    idAgeConcepto int NOT NULL PRIMARY KEY,
    idAgeCita int NOT NULL,
    idRlEntCnt int NULL,
    idFaVenta int NULL,
    idFaVentaLin int NULL,
    Talon bit NOT NULL DEFAULT 0,
    Datafono bit NOT NULL DEFAULT 0
)
GO
