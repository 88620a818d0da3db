-- Tratamientos (038): autorizaciones de sesiones, líneas RHB y sus tipos, la lista de tratamientos
-- (frmCrearTratamientoTabla) y las búsquedas de frmCrearTratamiento. Filas de ejemplo 1500..1599.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TraAutorizacion (
    idTraAutorizacion int NOT NULL PRIMARY KEY,
    idTratamiento int NULL,
    FechaAutorizacion datetime NULL,
    NumSesiones int NULL
)
GO
CREATE TABLE TipTratamientoRHB (
    idTipTratamientoRHB int NOT NULL PRIMARY KEY,
    DesTipTratamientoRHB nvarchar(100) NULL,
    TiempoTratamiento nvarchar(10) NULL
)
GO
INSERT INTO TipTratamientoRHB (idTipTratamientoRHB, DesTipTratamientoRHB, TiempoTratamiento) VALUES
(1500, N'Cinesiterapia', N'0:30'), (1501, N'Electroterapia', N'0:20'), (1502, N'Masoterapia', N'0:30'), (1503, N'Magnetoterapia', N'0:15')
GO
CREATE TABLE TraLinea (
    idTraLinea int NOT NULL PRIMARY KEY,
    idTratamiento int NULL,
    idTipTratamientoRHB int NULL,
    TiempoTratamiento nvarchar(10) NULL,
    Observaciones nvarchar(255) NULL
)
GO
-- Lista de tratamientos que empiezan entre las dos fechas; Facturada = alguna cita con factura,
-- Recepcionada = alguna cita recepcionada (la lista pinta esas filas y no deja borrarlas).
CREATE PROCEDURE CrearTratamientoTabla
    @FecIni datetime,
    @FecFin datetime
AS
SELECT Tratamiento.idTratamiento,
       ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
       EntFacturable.RazonSocial AS Entidad, CntFacturable.Descripcion AS Concepto, Tratamiento.DesTratamiento AS Tratamiento,
       Tratamiento.FecInicio, Tratamiento.FecFin, Tratamiento.NumSesiones,
       ISNULL(Fisio.Nombre, '') + ' ' + ISNULL(Fisio.Apellido1, '') + ' ' + ISNULL(Fisio.Apellido2, '') AS Fisioterapeuta,
       CASE WHEN EXISTS (SELECT AgeCita.idAgeCita FROM AgeCita INNER JOIN AgeConcepto ON AgeCita.idAgeCita = AgeConcepto.idAgeCita
                         WHERE AgeCita.idTratamiento = Tratamiento.idTratamiento AND AgeConcepto.idFaVenta IS NOT NULL) THEN 1 ELSE 0 END AS Facturada,
       CASE WHEN EXISTS (SELECT AgeCita.idAgeCita FROM AgeCita
                         WHERE AgeCita.idTratamiento = Tratamiento.idTratamiento AND AgeCita.Recepcionada = 1) THEN 1 ELSE 0 END AS Recepcionada
FROM Tratamiento
     LEFT OUTER JOIN Paciente ON Tratamiento.idPaciente = Paciente.idPaciente
     LEFT OUTER JOIN EntFacturable ON Tratamiento.idEntFacturable = EntFacturable.idEntFacturable
     LEFT OUTER JOIN RlEntCnt ON Tratamiento.idRlEntCnt = RlEntCnt.idRlEntCnt
     LEFT OUTER JOIN CntFacturable ON RlEntCnt.idCntFacturable = CntFacturable.idCntFacturable
     LEFT OUTER JOIN Personal Fisio ON Tratamiento.idPersonalFisio = Fisio.idPersonal
WHERE Tratamiento.FecInicio BETWEEN @FecIni AND @FecFin
ORDER BY Tratamiento.FecInicio DESC
GO
-- Búsquedas de frmCrearTratamiento: @tipo es el Tag de la lupa en mayúsculas, @id aquello de lo que depende
-- (-1 = sin filtro): PACIENTE (de la entidad @id), PACIENTETODOS, ENTFACTURABLE, CNTFACTURABLE (de la entidad @id),
-- EPISODIO (de la historia clínica del paciente @id), PERSONAL (del departamento @id; 1 = fisioterapia). Columna 0 = id, 1 = nombre.
CREATE PROCEDURE PBuscar_CrearTratamiento
    @id int = -1,
    @tipo nvarchar(50) = NULL
AS
IF @tipo = 'PACIENTE' OR @tipo = 'PACIENTETODOS'
    SELECT Paciente.idPaciente, ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
           PacAnexo.NumSS
    FROM Paciente LEFT OUTER JOIN PacAnexo ON PacAnexo.idPaciente = Paciente.idPaciente
    WHERE @id = -1 OR @tipo = 'PACIENTETODOS'
       OR Paciente.idPaciente IN (SELECT RlEntPac.idPaciente FROM RlEntPac WHERE RlEntPac.idEntFacturable = @id AND RlEntPac.Activo = 1)
    ORDER BY 2
ELSE IF @tipo = 'ENTFACTURABLE'
    SELECT idEntFacturable, RazonSocial FROM EntFacturable ORDER BY RazonSocial
ELSE IF @tipo = 'CNTFACTURABLE'
    SELECT RlEntCnt.idRlEntCnt, CntFacturable.Descripcion, RlEntCnt.idCntFacturable
    FROM RlEntCnt INNER JOIN CntFacturable ON RlEntCnt.idCntFacturable = CntFacturable.idCntFacturable
    WHERE RlEntCnt.idEntFacturable = @id
    ORDER BY CntFacturable.Descripcion
ELSE IF @tipo = 'EPISODIO'
    SELECT HisEpisodioClinico.idHisEpisodioClinico, HisEpisodioClinico.Observaciones AS Episodio, HisEpisodioClinico.FecInicio
    FROM HisEpisodioClinico INNER JOIN HistoriaClinica ON HisEpisodioClinico.idHistoriaClinica = HistoriaClinica.idHistoriaClinica
    WHERE HistoriaClinica.idPaciente = @id
    ORDER BY HisEpisodioClinico.FecInicio DESC
ELSE IF @tipo = 'PERSONAL'
    SELECT idPersonal, ISNULL(Nombre, '') + ' ' + ISNULL(Apellido1, '') + ' ' + ISNULL(Apellido2, '') AS Personal
    FROM Personal
    WHERE @id = -1 OR idPersonal IN (SELECT PerAnexo.idPersonal FROM PerAnexo WHERE PerAnexo.idTipDepartamento = @id)
    ORDER BY 2
GO
