-- Listado de facturación (018 EA_ListadoFacturacion_T_General): las citas con paciente entre dos fechas, de una entidad
-- y/o de un profesional (-1: todos), 'RECEPCIONADAS', 'NORECEPCIONADAS' o 'TODAS', una fila por concepto facturable.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE PEA_EA_ListadoFacturacion_T_General
    @opcional nvarchar(20),
    @idEntFacturable int,
    @idPersonal int,
    @desde datetime,
    @hasta datetime,
    @estado nvarchar(20)
AS
SELECT AgeCita.idAgeCita, AgeCita.Fecha, AgeCita.HoraInicio,
       ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
       ISNULL(Personal.Nombre, '') + ' ' + ISNULL(Personal.Apellido1, '') + ' ' + ISNULL(Personal.Apellido2, '') AS Profesional,
       EntFacturable.RazonSocial AS Entidad, CntFacturable.Descripcion AS Concepto, RlEntCnt.Precio,
       CAST(CASE WHEN AgeCita.Recepcionada <> 0 THEN 1 ELSE 0 END AS bit) AS Recepcionada,
       CAST(CASE WHEN AgeConcepto.idFaVenta IS NULL THEN 0 ELSE 1 END AS bit) AS Facturada
FROM AgeCita
INNER JOIN Paciente ON Paciente.idPaciente = AgeCita.idPaciente
LEFT OUTER JOIN Personal ON Personal.idPersonal = AgeCita.idPersonal
LEFT OUTER JOIN EntFacturable ON EntFacturable.idEntFacturable = AgeCita.idEntFacturable
LEFT OUTER JOIN AgeConcepto ON AgeConcepto.idAgeCita = AgeCita.idAgeCita
LEFT OUTER JOIN RlEntCnt ON RlEntCnt.idRlEntCnt = AgeConcepto.idRlEntCnt
LEFT OUTER JOIN CntFacturable ON CntFacturable.idCntFacturable = RlEntCnt.idCntFacturable
WHERE AgeCita.Fecha >= @desde AND AgeCita.Fecha < DATEADD(day, 1, @hasta)
  AND (@idEntFacturable = -1 OR AgeCita.idEntFacturable = @idEntFacturable)
  AND (@idPersonal = -1 OR AgeCita.idPersonal = @idPersonal)
  AND (@estado = 'TODAS' OR (@estado = 'RECEPCIONADAS' AND AgeCita.Recepcionada <> 0) OR (@estado = 'NORECEPCIONADAS' AND AgeCita.Recepcionada = 0))
ORDER BY AgeCita.Fecha, AgeCita.HoraInicio, AgeConcepto.idAgeConcepto
GO
