-- Histórico de citas (025 EA_HistoricoCitas_T_General): las citas de un paciente ('CONPACIENTE', su id) o de todos
-- ('SINPACIENTE') entre dos fechas; los informes de sus botones (Informe FREMAP, Citas del día) con sus ficheros en
-- \RECURSOS\RPT\ (la carpeta sale de la primera fila de CfgInforme de la entrada del menú, 113), y los mismos del
-- menú Imprimir, de las citas listadas.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE PEA_EA_HistoricoCitas_T_General
    @tipo nvarchar(20),
    @codPaciente int,
    @desde datetime,
    @hasta datetime
AS
SELECT AgeCita.idAgeCita, AgeCita.Fecha, AgeCita.HoraInicio, AgeCita.HoraFin,
       ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
       ISNULL(Personal.Nombre, '') + ' ' + ISNULL(Personal.Apellido1, '') + ' ' + ISNULL(Personal.Apellido2, '') AS Profesional,
       EntFacturable.RazonSocial AS Entidad,
       CAST(CASE WHEN AgeCita.Recepcionada <> 0 THEN 1 ELSE 0 END AS bit) AS Recepcionada,
       AgeCita.Observaciones
FROM AgeCita
INNER JOIN Paciente ON Paciente.idPaciente = AgeCita.idPaciente
LEFT OUTER JOIN Personal ON Personal.idPersonal = AgeCita.idPersonal
LEFT OUTER JOIN EntFacturable ON EntFacturable.idEntFacturable = AgeCita.idEntFacturable
WHERE AgeCita.Fecha >= @desde AND AgeCita.Fecha < DATEADD(day, 1, @hasta)
  AND (@tipo = 'SINPACIENTE' OR AgeCita.idPaciente = @codPaciente)
ORDER BY AgeCita.Fecha, AgeCita.HoraInicio
GO
-- Informe FREMAP: los conceptos de las citas de la entidad FREMAP entre dos fechas, con su precio.
CREATE PROCEDURE Facturacion_FREMAP_RPT
    @desde datetime,
    @hasta datetime
AS
SELECT AgeCita.Fecha, AgeCita.HoraInicio,
       ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
       EntFacturable.RazonSocial AS Entidad, CntFacturable.Descripcion AS Concepto, RlEntCnt.Precio
FROM AgeCita
INNER JOIN Paciente ON Paciente.idPaciente = AgeCita.idPaciente
INNER JOIN EntFacturable ON EntFacturable.idEntFacturable = AgeCita.idEntFacturable
INNER JOIN AgeConcepto ON AgeConcepto.idAgeCita = AgeCita.idAgeCita
INNER JOIN RlEntCnt ON RlEntCnt.idRlEntCnt = AgeConcepto.idRlEntCnt
INNER JOIN CntFacturable ON CntFacturable.idCntFacturable = RlEntCnt.idCntFacturable
WHERE EntFacturable.RazonSocial LIKE '%FREMAP%'
  AND AgeCita.Fecha >= @desde AND AgeCita.Fecha < DATEADD(day, 1, @hasta)
ORDER BY AgeCita.Fecha, AgeCita.HoraInicio
GO
-- Citas del día por profesional.
CREATE PROCEDURE Citas_Profesionales
    @fecha datetime
AS
SELECT ISNULL(Personal.Nombre, '') + ' ' + ISNULL(Personal.Apellido1, '') + ' ' + ISNULL(Personal.Apellido2, '') AS Profesional,
       AgeCita.HoraInicio, AgeCita.HoraFin,
       ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
       AgeCita.Observaciones
FROM AgeCita
INNER JOIN Paciente ON Paciente.idPaciente = AgeCita.idPaciente
LEFT OUTER JOIN Personal ON Personal.idPersonal = AgeCita.idPersonal
WHERE AgeCita.Fecha >= @fecha AND AgeCita.Fecha < DATEADD(day, 1, @fecha)
ORDER BY Profesional, AgeCita.HoraInicio
GO
-- Los mismos informes desde el menú Imprimir (003), de las citas listadas: sus ids llegan como texto '5 ,8 '.
CREATE PROCEDURE Facturacion_FREMAP_Citas_RPT
    @ids nvarchar(max)
AS
SELECT AgeCita.Fecha, AgeCita.HoraInicio,
       ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
       EntFacturable.RazonSocial AS Entidad, CntFacturable.Descripcion AS Concepto, RlEntCnt.Precio
FROM AgeCita
INNER JOIN Paciente ON Paciente.idPaciente = AgeCita.idPaciente
INNER JOIN EntFacturable ON EntFacturable.idEntFacturable = AgeCita.idEntFacturable
INNER JOIN AgeConcepto ON AgeConcepto.idAgeCita = AgeCita.idAgeCita
INNER JOIN RlEntCnt ON RlEntCnt.idRlEntCnt = AgeConcepto.idRlEntCnt
INNER JOIN CntFacturable ON CntFacturable.idCntFacturable = RlEntCnt.idCntFacturable
WHERE EntFacturable.RazonSocial LIKE '%FREMAP%'
  AND CHARINDEX(',' + CAST(AgeCita.idAgeCita AS nvarchar(20)) + ' ,', ',' + @ids + ',') > 0
ORDER BY AgeCita.Fecha, AgeCita.HoraInicio
GO
CREATE PROCEDURE Citas_Profesionales_Citas_RPT
    @ids nvarchar(max)
AS
SELECT ISNULL(Personal.Nombre, '') + ' ' + ISNULL(Personal.Apellido1, '') + ' ' + ISNULL(Personal.Apellido2, '') AS Profesional,
       AgeCita.HoraInicio, AgeCita.HoraFin,
       ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
       AgeCita.Observaciones
FROM AgeCita
INNER JOIN Paciente ON Paciente.idPaciente = AgeCita.idPaciente
LEFT OUTER JOIN Personal ON Personal.idPersonal = AgeCita.idPersonal
WHERE CHARINDEX(',' + CAST(AgeCita.idAgeCita AS nvarchar(20)) + ' ,', ',' + @ids + ',') > 0
ORDER BY Profesional, AgeCita.HoraInicio
GO
INSERT INTO CfgInforme (idCfgInforme, NombreInterno, NombreExterno, idCfgCampo, idCfgTipInforme, RutaInforme, SQLValido) VALUES
(1301, N'Facturacion_FREMAP.rpt', N'Informe FREMAP', 113, 1, N'\RECURSOS\RPT\', N'Facturacion_FREMAP_Citas_RPT'),
(1302, N'Citas_Dia.rpt', N'Citas del día', 113, 1, N'\RECURSOS\RPT\', N'Citas_Profesionales_Citas_RPT')
GO
