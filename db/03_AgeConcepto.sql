-- Conceptos facturables de cada cita (024 recepción, 037, 038): en el orden de los INSERT sin lista de columnas
-- (id, cita, concepto de la entidad, factura y su línea, talón, datáfono). Con idFaVenta la cita está facturada.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE AgeConcepto (
    idAgeConcepto int NOT NULL PRIMARY KEY,
    idAgeCita int NULL,
    idRlEntCnt int NULL,
    idFaVenta int NULL,
    idFaVentaLin int NULL,
    Talon int NULL DEFAULT 0,
    Datafono int NULL DEFAULT 0
)
GO
