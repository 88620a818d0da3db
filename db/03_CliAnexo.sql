-- Datos comerciales del cliente: estado, agrupación de documentos (TipAgrupacion), día, forma y condición de pago, IVA.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CliAnexo (
    idCliAnexo int NOT NULL PRIMARY KEY,
    idCliente int NOT NULL,
    idTipEstadoCliente int NULL,
    idTipAgrupacion int NULL,
    idTipDiaPago int NULL,
    idTipFormaPago int NULL,
    idCnPago int NULL,
    idTipIva int NULL
)
GO
INSERT INTO CliAnexo (idCliAnexo, idCliente, idTipEstadoCliente, idTipAgrupacion, idTipDiaPago, idTipFormaPago, idCnPago, idTipIva) VALUES (1801, 1801, 1, 0, 3, 1, 1801, 4)
GO
