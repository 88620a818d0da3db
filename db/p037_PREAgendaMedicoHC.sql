-- Agenda médica (037 frmAgendaMedicoHC, la cita de 036/037, el episodio clínico): ruta de la historia digitalizada,
-- los procedimientos que leen las pantallas, los informes y un ejemplo: dos profesionales con horario y leyendas,
-- pacientes con su entidad y conceptos. Filas 1200..1299.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CfgRutaHisAnterior (
    idCfgRutaHisAnterior int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(100) NULL,
    Ruta nvarchar(500) NULL
)
GO
INSERT INTO CfgRutaHisAnterior (idCfgRutaHisAnterior, Descripcion, Ruta) VALUES (1, N'Historias anteriores', N'RECURSOS\HISANTERIOR\')
GO
-- Huecos y citas de un día de un profesional, por hora. Posiciones que leen las pantallas (Tag de frmCita):
-- 0 idAgeCita .. 16 HoraFinAuto (las columnas de AgeCita), 17 Paciente, 18 Entidad, 19 Tipo de cita, 20 Lugar,
-- 21 Sist. reg., 22 Tratamiento, 23 HI, 24 NumExpediente.
CREATE PROCEDURE PAgendaMedico_CargarCitas
    @idPersonal int,
    @Fecha datetime
AS
SELECT A.idAgeCita, A.idTipAgecita, A.Fecha, A.HoraInicio, A.HoraFin, A.idEntFacturable, A.idPaciente, A.idPersonal,
       A.idTipSala, A.idTipRegistro, A.Observaciones, A.Documentacion, A.Recepcionada, A.Confirmar, A.idAgeTratamiento,
       A.HoraInicioAuto, A.HoraFinAuto,
       CASE WHEN A.idPaciente IS NULL THEN '' ELSE ISNULL(P.Nombre, '') + ' ' + ISNULL(P.Apellido1, '') + ' ' + ISNULL(P.Apellido2, '') END AS Paciente,
       ISNULL(E.RazonSocial, '') AS Entidad, ISNULL(T.DesTipAgeCita, '') AS [Tipo de cita], ISNULL(S.DesTipSala, '') AS Lugar,
       ISNULL(R.DesTipRegistro, '') AS [Sist. reg.], ISNULL(AT.DesAgeTratamiento, '') AS Tratamiento, A.HoraInicio AS HI,
       A.NumExpediente
FROM AgeCita A
     LEFT OUTER JOIN Paciente P ON A.idPaciente = P.idPaciente
     LEFT OUTER JOIN EntFacturable E ON A.idEntFacturable = E.idEntFacturable
     LEFT OUTER JOIN TipAgeCita T ON A.idTipAgecita = T.idTipAgeCita
     LEFT OUTER JOIN TipSala S ON A.idTipSala = S.idTipSala
     LEFT OUTER JOIN TipRegistro R ON A.idTipRegistro = R.idTipRegistro
     LEFT OUTER JOIN AgeTratamiento AT ON A.idAgeTratamiento = AT.idAgeTratamiento
WHERE A.idPersonal = @idPersonal AND A.Fecha = @Fecha
ORDER BY A.HoraInicio
GO
-- Visitas del paciente con esa entidad y ese profesional hasta la fecha (la cita propone consulta o revisión).
CREATE PROCEDURE Age_Control_Revisiones
    @idEntFacturable int,
    @Fecha datetime,
    @idPaciente int,
    @idPersonal int
AS
SELECT COUNT(*) AS NumVisitas
FROM AgeCita
WHERE idEntFacturable = @idEntFacturable AND idPaciente = @idPaciente AND idPersonal = @idPersonal AND Fecha <= @Fecha
GO
-- Ticket de la cita confirmada (TicketCita.rpt).
CREATE PROCEDURE ImprimirAgeCitaTicket
    @idAgeCita int
AS
SELECT A.idAgeCita, A.Fecha, A.HoraInicio, ISNULL(P.Nombre, '') + ' ' + ISNULL(P.Apellido1, '') + ' ' + ISNULL(P.Apellido2, '') AS Paciente,
       ISNULL(S.DesTipSala, '') AS Lugar, ISNULL(Pe.Nombre, '') + ' ' + ISNULL(Pe.Apellido1, '') AS Profesional
FROM AgeCita A
     LEFT OUTER JOIN Paciente P ON A.idPaciente = P.idPaciente
     LEFT OUTER JOIN TipSala S ON A.idTipSala = S.idTipSala
     LEFT OUTER JOIN Personal Pe ON A.idPersonal = Pe.idPersonal
WHERE A.idAgeCita = @idAgeCita
GO
-- Recetas de un episodio ('TODAS', @id = idHCEpisodio) o una sola ('SEL', @id = idHCEpiTratamiento).
CREATE PROCEDURE PImprimirRECETA
    @id int,
    @Modo nvarchar(10)
AS
SELECT H.Nombre, H.Ape1, H.Ape2, T.Medicamento, T.FecDispensacion, T.NumEnvases, T.Duracion, T.Posologia, T.Unidades,
       T.Pauta, T.InfoFarmaceutico, T.InfoPaciente, T.Observaciones, T.NumOrden
FROM HCEpiTratamiento T
     INNER JOIN HCEpisodio E ON T.idHCEpisodio = E.idHCEpisodio
     INNER JOIN HC H ON E.idHC = H.idHC
WHERE (@Modo = 'TODAS' AND T.idHCEpisodio = @id) OR (@Modo <> 'TODAS' AND T.idHCEpiTratamiento = @id)
ORDER BY T.idHCEpiTratamiento
GO
-- Historia clínica de un episodio para imprimir (037 frmImprimirHisCli): todas sus evoluciones o una.
CREATE PROCEDURE PImprimirHistoriaClinicaEpisodio
    @idHCEpisodio int,
    @idHCEpiEvolucion int
AS
SELECT H.PrefijoNumHistoria, H.NumHistoria, H.Nombre, H.Ape1, H.Ape2, E.FecInicio, E.EpisodioClinico, V.Fecha, V.Evolucion, V.Exploracion
FROM HCEpisodio E
     INNER JOIN HC H ON E.idHC = H.idHC
     INNER JOIN HCEpiEvolucion V ON V.idHCEpisodio = E.idHCEpisodio
WHERE E.idHCEpisodio = @idHCEpisodio AND (@idHCEpiEvolucion = 0 OR V.idHCEpiEvolucion = @idHCEpiEvolucion)
ORDER BY V.Fecha
GO
-- Citas con paciente de un día de un profesional (informe de la agenda, 037 frmImprimirCitas).
CREATE PROCEDURE PImprimirCitasDia
    @idPersonal int,
    @Fecha datetime
AS
SELECT A.HoraInicio, A.HoraFin, ISNULL(P.Nombre, '') + ' ' + ISNULL(P.Apellido1, '') + ' ' + ISNULL(P.Apellido2, '') AS Paciente,
       ISNULL(E.RazonSocial, '') AS Entidad, ISNULL(T.DesTipAgeCita, '') AS TipoCita, ISNULL(S.DesTipSala, '') AS Lugar, A.Observaciones
FROM AgeCita A
     INNER JOIN Paciente P ON A.idPaciente = P.idPaciente
     LEFT OUTER JOIN EntFacturable E ON A.idEntFacturable = E.idEntFacturable
     LEFT OUTER JOIN TipAgeCita T ON A.idTipAgecita = T.idTipAgeCita
     LEFT OUTER JOIN TipSala S ON A.idTipSala = S.idTipSala
WHERE A.idPersonal = @idPersonal AND A.Fecha = @Fecha
ORDER BY A.HoraInicio
GO
INSERT INTO CfgInforme (idCfgInforme, NombreInterno, NombreExterno, idCfgCampo, idCfgTipInforme, RutaInforme, SQLValido) VALUES
(1201, N'CitasDia.rpt', N'Citas del día', 111, 1, N'\RECURSOS\RPT\', N'PImprimirCitasDia'),
(1202, N'HistoriaClinicaRECETA.rpt', N'Receta', -1, 1, N'\RECURSOS\RPT\', N'PImprimirRECETA'),
(1203, N'HistoriaClinica.rpt', N'Historia clínica del episodio', -1, 1, N'\RECURSOS\RPT\', N'PImprimirHistoriaClinicaEpisodio')
GO
-- Ejemplo: el personal del usuario ADMIN y una segunda profesional, con horario todos los días.
INSERT INTO Personal (idPersonal, Nombre, Apellido1, Apellido2, idTipEstadoPersonal, idTipEspMed) VALUES (1200, N'LAURA', N'GÓMEZ', N'RUIZ', 1, 2)
GO
INSERT INTO PerHorario (idPerHorario, idPersonal, idTipDia, HoraMaInicio, HoraMaFin, MaIntervalo, HoraTaInicio, HoraTaFin, TaIntervalo) VALUES
(1200, 1, 0, N'09:00', N'11:00', 30, N'16:00', N'17:00', 30), (1201, 1, 1, N'09:00', N'11:00', 30, N'16:00', N'17:00', 30),
(1202, 1, 2, N'09:00', N'11:00', 30, N'16:00', N'17:00', 30), (1203, 1, 3, N'09:00', N'11:00', 30, N'16:00', N'17:00', 30),
(1204, 1, 4, N'09:00', N'11:00', 30, N'16:00', N'17:00', 30), (1205, 1, 5, N'09:00', N'11:00', 30, N'16:00', N'17:00', 30),
(1206, 1, 6, N'09:00', N'11:00', 30, N'16:00', N'17:00', 30),
(1210, 1200, 0, N'10:00', N'12:00', 20, NULL, NULL, 0), (1211, 1200, 1, N'10:00', N'12:00', 20, NULL, NULL, 0),
(1212, 1200, 2, N'10:00', N'12:00', 20, NULL, NULL, 0), (1213, 1200, 3, N'10:00', N'12:00', 20, NULL, NULL, 0),
(1214, 1200, 4, N'10:00', N'12:00', 20, NULL, NULL, 0), (1215, 1200, 5, N'10:00', N'12:00', 20, NULL, NULL, 0),
(1216, 1200, 6, N'10:00', N'12:00', 20, NULL, NULL, 0)
GO
INSERT INTO TipAgeCita (idTipAgeCita, DesTipAgeCita, FirmaDigital) VALUES (1200, N'Consentimiento firmado', 1)
GO
-- Los huecos libres y las citas limpiadas llevan sala 0 (NEGAgendaMedico crearCita y LimpiarCita).
INSERT INTO TipSala (idTipSala, DesTipSala) VALUES (0, N'')
GO
INSERT INTO PerCfgAgeCita (idPerCfgAgeCita, idPersonal, idTipAgeCita, NumIntervalosOcupar) VALUES (1200, 1, 11, 2), (1201, 1200, 11, 2)
GO
INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES
(1200, N'ANA', N'MARTÍN', N'LÓPEZ'), (1201, N'JUAN', N'PÉREZ', N'SANZ'), (1202, N'MARÍA', N'GARCÍA', N'VIDAL')
GO
INSERT INTO EntFacturable (idEntFacturable, RazonSocial) VALUES (1200, N'ASEGURADORA DEMO')
GO
INSERT INTO CntFacturable (idCntFacturable, Descripcion, Precio) VALUES (1200, N'Primera consulta', 50), (1201, N'Revisión', 30)
GO
INSERT INTO RlEntCnt (idRlEntCnt, idEntFacturable, idCntFacturable, Concepto, Precio, NumSesiones) VALUES
(1200, 1200, 1200, N'Primera consulta', 45, 1), (1201, 1200, 1201, N'Revisión', 25, 1)
GO
INSERT INTO RlEntPac (idRlEntPac, idEntFacturable, idPaciente, FecInicio, Activo, Tarjeta) VALUES
(1200, 1200, 1200, '01/01/2026', 1, N'TAR-1200'), (1201, 1200, 1201, '01/01/2026', 1, N''), (1202, 1200, 1202, '01/01/2026', 1, NULL)
GO
INSERT INTO PacContacto (idPacContacto, idPaciente, Opcion) VALUES (1200, 1200, N'600 111 222'), (1201, 1200, N'ana@example.com')
GO
INSERT INTO Tratamiento (idTratamiento, DesTratamiento, FecInicio, idPaciente) VALUES (1200, N'Rehabilitación rodilla', '01/12/2026', 1200)
GO
