-- Tipos de domicilio (combos tipdomicilio: id/des). 3 es el de facturación de las entidades (041, 042); 4 y 5
-- la dirección de facturación y la de envío de la empresa (002 crea una a partir de la otra). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipDomicilio (
    idTipDomicilio int NOT NULL PRIMARY KEY,
    DesTipDomicilio nvarchar(100) NULL
)
GO
INSERT INTO TipDomicilio (idTipDomicilio, DesTipDomicilio) VALUES
(0, N''), (1, N'Particular'), (2, N'Trabajo'), (3, N'Facturación entidad'), (4, N'Facturación'), (5, N'Envío')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de domicilio', N'SCHEMA', N'dbo', N'TABLE', N'TipDomicilio'
GO
