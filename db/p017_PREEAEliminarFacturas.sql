-- Eliminar líneas de facturas (017 EA_EliminarFacturas_T_General): las líneas de las facturas de venta, con la cita que
-- facturaron, de una entidad y/o de un paciente de la cita (-1: todos) y entre dos fechas de factura ('': sin fechas).
-- Las columnas ocultas llevan lo que NEGEliminarFacturas necesita para recalcular la cabecera: idTipAplicacionIVA 1 si
-- el IVA va por línea (la cabecera no lleva IVA y alguna línea sí, como la deja 041), 0 si va en la cabecera.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE PEA_EA_EliminarFacturas_T_General
    @idEntFacturable int,
    @idPaciente int,
    @fecIni nvarchar(30),
    @fecFin nvarchar(30)
AS
SELECT CAST(0 AS bit) AS Seleccion, FaVenta.idFaVenta, FaVentaLin.idFaVentaLin, AgeConcepto.idAgecita, AgeConcepto.idAgeConcepto,
       CASE WHEN ISNULL(FaVenta.IvaEuros, 0) = 0 AND EXISTS (SELECT 1 FROM FaVentaLin L WHERE L.idFaVenta = FaVenta.idFaVenta AND ISNULL(L.IVAEuros, 0) <> 0) THEN 1 ELSE 0 END AS idTipAplicacionIVA,
       ISNULL(TipIva.ValorReal, 0) AS ValorReal, ISNULL(FaVenta.DescPor, 0) AS DescPor, ISNULL(FaVenta.RecargEquivPor, 0) AS RecargEquivPor,
       ISNULL(FaVenta.RecargFinanPor, 0) AS RecargFinanPor, ISNULL(FaVenta.DescProPagoPor, 0) AS DescProPagoPor, CAST(0 AS float) AS IRPFPorcen,
       FaVenta.NumOficial AS Factura, FaVenta.Fecha AS [Fecha factura], EntFacturable.RazonSocial AS Entidad,
       ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
       AgeCita.Fecha AS [Fecha cita], FaVentaLin.DesLinea AS Concepto, FaVentaLin.Cantidad, FaVentaLin.PreUni AS Precio, FaVentaLin.Total
FROM FaVentaLin
INNER JOIN FaVenta ON FaVenta.idFaVenta = FaVentaLin.idFaVenta
LEFT OUTER JOIN TipIva ON TipIva.idTipIva = FaVenta.idTipIva
LEFT OUTER JOIN EntFacturable ON EntFacturable.idEntFacturable = FaVenta.idEntFacturable
LEFT OUTER JOIN (SELECT idFaVentaLin, MIN(idAgeConcepto) AS idAgeConcepto, MIN(idAgeCita) AS idAgeCita FROM AgeConcepto
                 WHERE idFaVentaLin IS NOT NULL GROUP BY idFaVentaLin) AS AgeConcepto ON AgeConcepto.idFaVentaLin = FaVentaLin.idFaVentaLin
LEFT OUTER JOIN AgeCita ON AgeCita.idAgeCita = AgeConcepto.idAgeCita
LEFT OUTER JOIN Paciente ON Paciente.idPaciente = ISNULL(AgeCita.idPaciente, FaVenta.idPaciente)
WHERE (@idEntFacturable = -1 OR FaVenta.idEntFacturable = @idEntFacturable)
  AND (@idPaciente = -1 OR ISNULL(AgeCita.idPaciente, FaVenta.idPaciente) = @idPaciente)
  AND FaVenta.Fecha >= ISNULL(CONVERT(datetime, NULLIF(@fecIni, ''), 103), FaVenta.Fecha)
  AND FaVenta.Fecha < DATEADD(day, 1, ISNULL(CONVERT(datetime, NULLIF(@fecFin, ''), 103), FaVenta.Fecha))
ORDER BY FaVenta.Fecha, FaVenta.NumOficial, FaVentaLin.Orden
GO
