-- Recepción de citas (024 EA_RecepcionCitas_T_General): las citas con paciente de un intervalo de fechas, una fila por
-- concepto facturable de la cita (los conceptos iguales juntos, con su cantidad; los vacíos uno a uno; la cita sin
-- conceptos, una fila vacía). Seleccion viene marcada en las citas de @listaIds (ids separados por comas) y Facturada
-- en las citas con algún concepto ya facturado.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE PEA_EA_RecepcionCitas_T_General
    @fecIni datetime,
    @fecFin datetime,
    @listaIds nvarchar(4000)
AS
SELECT AgeCita.idAgeCita, AgeCita.idTipAgecita, AgeCita.idEntFacturable, AgeCita.idPaciente, AgeCita.idPersonal,
       AgeCita.idTipSala, AgeCita.idTipRegistro, AgeCita.idAgeTratamiento, Con.idAgeConcepto, Con.idRlEntCnt,
       CntFacturable.Descripcion AS [Concepto facturable], RlEntCnt.Precio,
       CASE WHEN Con.idRlEntCnt IS NULL THEN 0 ELSE Con.Cantidad END AS Cantidad,
       CAST(CASE WHEN Con.Talon <> 0 THEN 1 ELSE 0 END AS bit) AS Talon,
       CAST(CASE WHEN Con.Datafono <> 0 THEN 1 ELSE 0 END AS bit) AS Datafono,
       CAST(CASE WHEN EXISTS (SELECT 1 FROM AgeConcepto F WHERE F.idAgeCita = AgeCita.idAgeCita AND F.idFaVenta IS NOT NULL) THEN 1 ELSE 0 END AS bit) AS Facturada,
       ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
       AgeCita.Fecha, AgeCita.Observaciones,
       CAST(CASE WHEN AgeCita.Recepcionada <> 0 THEN 1 ELSE 0 END AS bit) AS Recepcionada,
       CAST(CASE WHEN CHARINDEX(',' + CAST(AgeCita.idAgeCita AS nvarchar(20)) + ',', ',' + @listaIds + ',') > 0 THEN 1 ELSE 0 END AS bit) AS Seleccion
FROM AgeCita
INNER JOIN Paciente ON Paciente.idPaciente = AgeCita.idPaciente
LEFT OUTER JOIN (SELECT idAgeCita, MIN(idAgeConcepto) AS idAgeConcepto, idRlEntCnt, COUNT(*) AS Cantidad,
                        MAX(CAST(Talon AS int)) AS Talon, MAX(CAST(Datafono AS int)) AS Datafono
                 FROM AgeConcepto
                 GROUP BY idAgeCita, idRlEntCnt, CASE WHEN idRlEntCnt IS NULL THEN idAgeConcepto ELSE 0 END) AS Con
    ON Con.idAgeCita = AgeCita.idAgeCita
LEFT OUTER JOIN RlEntCnt ON RlEntCnt.idRlEntCnt = Con.idRlEntCnt
LEFT OUTER JOIN CntFacturable ON CntFacturable.idCntFacturable = RlEntCnt.idCntFacturable
WHERE AgeCita.Fecha >= @fecIni AND AgeCita.Fecha < DATEADD(day, 1, @fecFin)
ORDER BY AgeCita.Fecha, AgeCita.HoraInicio, AgeCita.idAgeCita, Con.idAgeConcepto
GO
