-- Anexo de la entidad facturable (pestaña entanexo de 040, columnas en el orden de sus Tag): identificación,
-- cuenta contable, tipo de entidad, IVA, forma, condición y día de pago (NEGFacturacion y NEGFaVenta los leen).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE EntAnexo (
    idEntAnexo int NOT NULL PRIMARY KEY,
    idEntFacturable int NULL,
    idTipIdentificacion int NULL,
    Identificador nvarchar(50) NULL,
    Letra nvarchar(5) NULL,
    CuentaContable nvarchar(50) NULL,
    idTipEntidad int NULL,
    Prefijo nvarchar(20) NULL,
    idTipIva int NULL,
    idTipFormaPago int NULL,
    idCnPago int NULL,
    idTipDiaPago int NULL
)
GO
INSERT INTO EntAnexo (idEntAnexo, idEntFacturable, idTipIdentificacion, Identificador, Letra, CuentaContable, idTipEntidad, Prefijo, idTipIva, idTipFormaPago, idCnPago, idTipDiaPago) VALUES
(1700, 1700, 0, N'', N'', N'43000000', 5, N'', 1, 1, 1, 0),
(1701, 1701, 0, N'G12345678', N'', N'43000001', 2, N'', 1, 2, 2, 1),
(1702, 1702, 0, N'A87654321', N'', N'43000002', 1, N'', 1, 3, 2, 2)
GO
