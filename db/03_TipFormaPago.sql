-- Formas de pago (combos tipformapago de entidades, pacientes y facturas). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipFormaPago (
    idTipFormaPago int NOT NULL PRIMARY KEY,
    DesTipFormaPago nvarchar(100) NULL
)
GO
INSERT INTO TipFormaPago (idTipFormaPago, DesTipFormaPago) VALUES (0, N''), (1, N'Efectivo'), (2, N'Transferencia'), (3, N'Recibo domiciliado'), (4, N'Cheque'), (5, N'Tarjeta')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Formas de pago', N'SCHEMA', N'dbo', N'TABLE', N'TipFormaPago'
GO
