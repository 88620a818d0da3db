-- Facturas de venta (042 FaVenta_T_General / FaVenta_F_General sobre FormFichaFinanciero): consulta predefinida del
-- usuario 1 de la tabla del menú con el id en la primera columna; la rejilla de cada pestaña (FaVenta_<pestaña>
-- @opcional = la factura: columnas de la tabla en el orden de sus Tag y las des<Tip...> de sus combos); la factura
-- manual; el menú Imprimir de la tabla ("Factura venta" y "Factura venta PDF", tipo 2) y el informe que corresponde a
-- cada sistema de facturación (RlSisFactInf), con sus procedimientos y ficheros en blanco en RECURSOS\RPT.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE FaVentaManual (
    idFaVentaManual int NOT NULL PRIMARY KEY,
    idFaVenta int NULL,
    BaseImponible float NULL,
    idTipIva int NULL,
    IvaEuros float NULL,
    Total float NULL,
    PrecioLinCero bit NOT NULL DEFAULT 0
)
GO
CREATE TABLE RlSisFactInf (
    idRlSisFactInf int NOT NULL PRIMARY KEY,
    idTipSistemaFacturacion int NULL,
    idcfginforme int NULL
)
GO
INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta, Predefinida) VALUES (412, 1, N'FaVenta_T_General', N'Todas', 1)
GO
CREATE PROCEDURE FaVenta_T_General_Todas
AS
SELECT FaVenta.idFaVenta, FaVenta.NumOficial AS Factura, FaVenta.Fecha, EntFacturable.RazonSocial AS Entidad,
       ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
       FaVenta.BaseImponible, FaVenta.IvaEuros AS IVA, FaVenta.Total, FaVenta.Contabilizado
FROM FaVenta LEFT OUTER JOIN EntFacturable ON FaVenta.idEntFacturable = EntFacturable.idEntFacturable
     LEFT OUTER JOIN Paciente ON FaVenta.idPaciente = Paciente.idPaciente
ORDER BY FaVenta.Fecha DESC, FaVenta.NumOficial DESC
GO
CREATE PROCEDURE FaVenta_faventalin
    @opcional int,
    @caso nvarchar(50)
AS
SELECT FaVentaLin.idFaVentaLin, FaVentaLin.idFaVenta, FaVentaLin.Orden, FaVentaLin.idCntFacturable, FaVentaLin.DesLinea, FaVentaLin.Cantidad,
       FaVentaLin.PreUni, FaVentaLin.Subtotal, FaVentaLin.DescPor, FaVentaLin.DescEur, FaVentaLin.idTipIva, FaVentaLin.IVAEuros, FaVentaLin.Total,
       FaVentaLin.Observaciones, FaVentaLin.idTipEstadoFaVentaLin, TipIva.DesTipIva, TipEstadoFaVentaLin.DesTipEstadoFaVentaLin
FROM FaVentaLin LEFT OUTER JOIN TipIva ON TipIva.idTipIva = FaVentaLin.idTipIva
     LEFT OUTER JOIN TipEstadoFaVentaLin ON TipEstadoFaVentaLin.idTipEstadoFaVentaLin = FaVentaLin.idTipEstadoFaVentaLin
WHERE FaVentaLin.idFaVenta = @opcional
ORDER BY FaVentaLin.Orden, FaVentaLin.idFaVentaLin
GO
CREATE PROCEDURE FaVenta_faventaanexo
    @opcional int,
    @caso nvarchar(50)
AS
SELECT FaVentaAnexo.*, TipSistemaFacturacion.DesTipSistemaFacturacion, TipCodificacion.DesTipCodificacion, TipAplicacionIVA.DesTipAplicacionIVA
FROM FaVentaAnexo LEFT OUTER JOIN TipSistemaFacturacion ON TipSistemaFacturacion.idTipSistemaFacturacion = FaVentaAnexo.idTipSistemaFacturacion
     LEFT OUTER JOIN TipCodificacion ON TipCodificacion.idTipCodificacion = FaVentaAnexo.idTipCodificacion
     LEFT OUTER JOIN TipAplicacionIVA ON TipAplicacionIVA.idTipAplicacionIVA = FaVentaAnexo.idTipAplicacionIVA
WHERE FaVentaAnexo.idFaVenta = @opcional
ORDER BY FaVentaAnexo.idFaVentaAnexo
GO
CREATE PROCEDURE FaVenta_faventamanual
    @opcional int,
    @caso nvarchar(50)
AS
SELECT FaVentaManual.*, TipIva.DesTipIva
FROM FaVentaManual LEFT OUTER JOIN TipIva ON TipIva.idTipIva = FaVentaManual.idTipIva
WHERE FaVentaManual.idFaVenta = @opcional
ORDER BY FaVentaManual.idFaVentaManual
GO
-- Datos de la factura para su informe: la cabecera con la entidad y el paciente, una fila por línea.
CREATE PROCEDURE FacturaVenta_RPT
    @idFaVenta int
AS
SELECT FaVenta.NumOficial, FaVenta.Fecha, EntFacturable.RazonSocial AS Entidad,
       ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
       FaVenta.Direccion, FaVenta.Poblacion, FaVenta.CP, FaVentaLin.DesLinea AS Concepto, FaVentaLin.Cantidad, FaVentaLin.PreUni AS Precio,
       FaVentaLin.Total AS TotalLinea, FaVenta.BaseImponible, FaVenta.IvaEuros AS IVA, FaVenta.Total
FROM FaVenta LEFT OUTER JOIN FaVentaLin ON FaVentaLin.idFaVenta = FaVenta.idFaVenta
     LEFT OUTER JOIN EntFacturable ON FaVenta.idEntFacturable = EntFacturable.idEntFacturable
     LEFT OUTER JOIN Paciente ON FaVenta.idPaciente = Paciente.idPaciente
WHERE FaVenta.idFaVenta = @idFaVenta
ORDER BY FaVentaLin.Orden, FaVentaLin.idFaVentaLin
GO
-- Subinforme de las facturas por paciente y diagnóstico: las citas facturadas en la factura.
CREATE PROCEDURE FacturaVentaPorPacienteyDiagnostico_Asistencia_RPT
    @idFaVenta int
AS
SELECT AgeCita.Fecha, AgeCita.HoraInicio AS Hora, AgeCita.NumExpediente,
       ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente
FROM AgeConcepto INNER JOIN AgeCita ON AgeConcepto.idAgeCita = AgeCita.idAgeCita
     LEFT OUTER JOIN Paciente ON AgeCita.idPaciente = Paciente.idPaciente
WHERE AgeConcepto.idFaVenta = @idFaVenta
ORDER BY AgeCita.Fecha, AgeCita.HoraInicio
GO
INSERT INTO CfgInforme (idCfgInforme, NombreInterno, NombreExterno, idCfgCampo, idCfgTipInforme, RutaInforme, SQLValido) VALUES
(1701, N'FacturaVentaMenu', N'Factura venta', 412, 2, N'\RECURSOS\RPT\', N''),
(1702, N'FacturaVentaPDFMenu', N'Factura venta PDF', 412, 2, N'\RECURSOS\RPT\', N''),
(1703, N'FacturaVenta.rpt', N'Factura de venta', 0, 2, N'\RECURSOS\RPT\', N'FacturaVenta_RPT'),
(1704, N'FacturaVentaPDF.rpt', N'Factura de venta (PDF)', 0, 2, N'\RECURSOS\RPT\', N'FacturaVenta_RPT')
GO
INSERT INTO RlSisFactInf (idRlSisFactInf, idTipSistemaFacturacion, idcfginforme)
SELECT idTipSistemaFacturacion, idTipSistemaFacturacion, 1703 FROM TipSistemaFacturacion WHERE idTipSistemaFacturacion > 0
GO
INSERT INTO RlSisFactInf (idRlSisFactInf, idTipSistemaFacturacion, idcfginforme)
SELECT 100 + idTipSistemaFacturacion, idTipSistemaFacturacion, 1704 FROM TipSistemaFacturacion WHERE idTipSistemaFacturacion > 0
GO
-- Las tablas de relación de las pestañas de la ficha cuelgan de FaVenta: al borrar el registro se borran sus filas.
ALTER TABLE FaVentaLin ADD CONSTRAINT FK_FaVentaLin_FaVenta FOREIGN KEY (idFaVenta) REFERENCES FaVenta (idFaVenta) ON DELETE CASCADE
ALTER TABLE FaVentaAnexo ADD CONSTRAINT FK_FaVentaAnexo_FaVenta FOREIGN KEY (idFaVenta) REFERENCES FaVenta (idFaVenta) ON DELETE CASCADE
ALTER TABLE FaVentaManual ADD CONSTRAINT FK_FaVentaManual_FaVenta FOREIGN KEY (idFaVenta) REFERENCES FaVenta (idFaVenta) ON DELETE CASCADE
GO
