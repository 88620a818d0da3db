-- Estados de una línea de factura de venta (combo tipestadofaventalin). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipEstadoFaVentaLin (
    idTipEstadoFaVentaLin int NOT NULL PRIMARY KEY,
    DesTipEstadoFaVentaLin nvarchar(100) NULL
)
GO
INSERT INTO TipEstadoFaVentaLin (idTipEstadoFaVentaLin, DesTipEstadoFaVentaLin) VALUES (0, N''), (1, N'Pendiente'), (2, N'Facturada')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Estados de línea de factura', N'SCHEMA', N'dbo', N'TABLE', N'TipEstadoFaVentaLin'
GO
