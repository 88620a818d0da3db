-- Estados de una factura de venta (combo tipestadofaventa). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipEstadoFaVenta (
    idTipEstadoFaVenta int NOT NULL PRIMARY KEY,
    DesTipEstadoFaVenta nvarchar(100) NULL
)
GO
INSERT INTO TipEstadoFaVenta (idTipEstadoFaVenta, DesTipEstadoFaVenta) VALUES (0, N''), (1, N'Pendiente'), (2, N'Cobrada'), (3, N'Anulada')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Estados de factura', N'SCHEMA', N'dbo', N'TABLE', N'TipEstadoFaVenta'
GO
