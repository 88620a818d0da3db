-- Exportar a contabilidad (011): las facturas de venta aún no contabilizadas, con el id (oculto) que reciben las
-- exportaciones a STI Gest y a Visual Conta.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE PEA_EA_ExportarContabilidad_T_General
AS
SELECT CAST(0 AS bit) AS Seleccion, FaVenta.idFaVenta, FaVenta.NumOficial AS Factura, FaVenta.Fecha,
       ISNULL(EntFacturable.RazonSocial, FaVenta.Nombre) AS Cliente, FaVenta.BaseImponible, FaVenta.IvaEuros AS IVA, FaVenta.Total
FROM FaVenta LEFT OUTER JOIN EntFacturable ON FaVenta.idEntFacturable = EntFacturable.idEntFacturable
WHERE FaVenta.Contabilizado = 0
ORDER BY FaVenta.Fecha, FaVenta.NumOficial
GO
