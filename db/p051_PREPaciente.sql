-- Pacientes (051): consulta predefinida del usuario 1 para la tabla del menú y su procedimiento, procedimientos
-- de cada pestaña (Paciente_<pestaña> @opcional = id del paciente: columnas en el orden de los Tag y detrás
-- la descripción de cada combo y de cada búsqueda), los doctores activos y las etiquetas (frmEtiquetas).
USE NC_POLICLINICAS_CD
GO
INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta, Predefinida) VALUES (1401, 1, N'Paciente_T_General', N'Todos', 1)
GO
CREATE PROCEDURE Paciente_T_General_Todos
AS
SELECT Paciente.idPaciente, Paciente.Nombre, Paciente.Apellido1, Paciente.Apellido2,
       ISNULL(PacAnexo.NumIdentificador, '') + ISNULL(PacAnexo.Letra, '') AS Documento, PacAnexo.Fecha AS FechaNacimiento
FROM Paciente LEFT JOIN PacAnexo ON PacAnexo.idPaciente = Paciente.idPaciente
ORDER BY Paciente.Apellido1, Paciente.Apellido2, Paciente.Nombre
GO
CREATE PROCEDURE Paciente_pacanexo @opcional int, @caso nvarchar(50) AS
SELECT PacAnexo.*, CnPago.Descripcion AS DesCnPago, TipIdentificacion.DesTipIdentificacion, TipSexo.DesTipSexo, TipPaciente.DesTipPaciente,
       TipIva.DesTipIva, TipFormaPago.DesTipFormaPago, TipDiaPago.DesTipDiaPago
FROM PacAnexo LEFT JOIN CnPago ON CnPago.idCnPago = PacAnexo.idCnPago
     LEFT JOIN TipIdentificacion ON TipIdentificacion.idTipIdentificacion = PacAnexo.idTipIdentificacion
     LEFT JOIN TipSexo ON TipSexo.idTipSexo = PacAnexo.idTipSexo
     LEFT JOIN TipPaciente ON TipPaciente.idTipPaciente = PacAnexo.idTipPaciente
     LEFT JOIN TipIva ON TipIva.idTipIva = PacAnexo.idTipIva
     LEFT JOIN TipFormaPago ON TipFormaPago.idTipFormaPago = PacAnexo.idTipFormaPago
     LEFT JOIN TipDiaPago ON TipDiaPago.idTipDiaPago = PacAnexo.idTipDiaPago
WHERE PacAnexo.idPaciente = @opcional ORDER BY PacAnexo.idPacAnexo
GO
CREATE PROCEDURE Paciente_pacdomicilio @opcional int, @caso nvarchar(50) AS
SELECT PacDomicilio.*, TipDomicilio.DesTipDomicilio, TipProvincia.DesTipProvincia
FROM PacDomicilio LEFT JOIN TipDomicilio ON TipDomicilio.idTipDomicilio = PacDomicilio.idTipDomicilio
     LEFT JOIN TipProvincia ON TipProvincia.idTipProvincia = PacDomicilio.idTipProvincia
WHERE PacDomicilio.idPaciente = @opcional ORDER BY PacDomicilio.idPacDomicilio
GO
CREATE PROCEDURE Paciente_paccontacto @opcional int, @caso nvarchar(50) AS
SELECT PacContacto.*, TipContacto.DesTipContacto
FROM PacContacto LEFT JOIN TipContacto ON TipContacto.idTipContacto = PacContacto.idTipContacto
WHERE PacContacto.idPaciente = @opcional ORDER BY PacContacto.idPacContacto
GO
CREATE PROCEDURE Paciente_pacbanco @opcional int, @caso nvarchar(50) AS
SELECT PacBanco.*, TipBanco.DesTipBanco
FROM PacBanco LEFT JOIN TipBanco ON TipBanco.idTipBanco = PacBanco.idTipBanco
WHERE PacBanco.idPaciente = @opcional ORDER BY PacBanco.idPacBanco
GO
CREATE PROCEDURE Paciente_rlentpac @opcional int, @caso nvarchar(50) AS
SELECT RlEntPac.idRlEntPac, RlEntPac.idPaciente, RlEntPac.idEntFacturable, RlEntPac.FecInicio, RlEntPac.FecFin, RlEntPac.Tarjeta, RlEntPac.Activo,
       EntFacturable.RazonSocial
FROM RlEntPac LEFT JOIN EntFacturable ON EntFacturable.idEntFacturable = RlEntPac.idEntFacturable
WHERE RlEntPac.idPaciente = @opcional ORDER BY RlEntPac.idRlEntPac
GO
-- Consultas (pestaña sin casillas): las citas del paciente en la agenda.
CREATE PROCEDURE Paciente_paccitas @opcional int, @caso nvarchar(50) AS
SELECT AgeCita.idAgeCita, AgeCita.idPaciente, AgeCita.Fecha, AgeCita.HoraInicio, AgeCita.HoraFin, TipAgeCita.DesTipAgeCita,
       ISNULL(Personal.Nombre, '') + ' ' + ISNULL(Personal.Apellido1, '') + ' ' + ISNULL(Personal.Apellido2, '') AS Profesional,
       TipSala.DesTipSala, EntFacturable.RazonSocial, AgeCita.Recepcionada, AgeCita.Observaciones
FROM AgeCita LEFT JOIN TipAgeCita ON TipAgeCita.idTipAgeCita = AgeCita.idTipAgecita
     LEFT JOIN Personal ON Personal.idPersonal = AgeCita.idPersonal
     LEFT JOIN TipSala ON TipSala.idTipSala = AgeCita.idTipSala
     LEFT JOIN EntFacturable ON EntFacturable.idEntFacturable = AgeCita.idEntFacturable
WHERE AgeCita.idPaciente = @opcional ORDER BY AgeCita.Fecha, AgeCita.HoraInicio
GO
-- Doctores para las etiquetas: el personal activo.
CREATE PROCEDURE PBuscar_DoctorActivo AS
SELECT idPersonal, ISNULL(Nombre, '') + ' ' + ISNULL(Apellido1, '') + ' ' + ISNULL(Apellido2, '') AS doctor
FROM Personal WHERE idTipEstadoPersonal = 1 ORDER BY Nombre
GO
-- Etiquetas de un paciente en una hoja de 8 filas por 3 (posiciones 1 a 24): una fila por posición hasta la
-- final, en blanco las anteriores a la inicial, para que el informe deje sin imprimir las ya usadas.
CREATE PROCEDURE PETIQUETAS_RPT
    @historia nvarchar(50), @paciente nvarchar(200), @departamento nvarchar(100), @contacto nvarchar(100),
    @entidad nvarchar(150), @posIni int, @posFin int, @fechaNac nvarchar(30), @doctor nvarchar(150)
AS
SELECT Posicion,
       CASE WHEN Posicion >= @posIni THEN @historia ELSE '' END AS Historia,
       CASE WHEN Posicion >= @posIni THEN @paciente ELSE '' END AS Paciente,
       CASE WHEN Posicion >= @posIni THEN @departamento ELSE '' END AS Departamento,
       CASE WHEN Posicion >= @posIni THEN @contacto ELSE '' END AS Contacto,
       CASE WHEN Posicion >= @posIni THEN @entidad ELSE '' END AS Entidad,
       CASE WHEN Posicion >= @posIni THEN @fechaNac ELSE '' END AS FechaNacimiento,
       CASE WHEN Posicion >= @posIni THEN @doctor ELSE '' END AS Doctor
FROM EtiquetaPosicion
WHERE Posicion <= @posFin
ORDER BY Posicion
GO
CREATE TABLE EtiquetaPosicion (
    Posicion int NOT NULL PRIMARY KEY
)
GO
INSERT INTO EtiquetaPosicion (Posicion) VALUES (1), (2), (3), (4), (5), (6), (7), (8), (9), (10), (11), (12),
(13), (14), (15), (16), (17), (18), (19), (20), (21), (22), (23), (24)
GO
-- El informe de etiquetas de la ficha del paciente (frmEtiquetas lo busca por nombre y por la pestaña Contacto, donde está su botón).
INSERT INTO CfgInforme (idCfgInforme, NombreInterno, NombreExterno, idCfgCampo, idCfgTipInforme, RutaInforme, SQLValido)
VALUES (1400, N'EtiquetasHisCliDep.rpt', N'Etiquetas del paciente', 21103, 2, N'\RECURSOS\RPT\', N'PETIQUETAS_RPT')
GO
-- Las tablas de relación de las pestañas de la ficha cuelgan de Paciente: al borrar el registro se borran sus filas.
ALTER TABLE PacAnexo ADD CONSTRAINT FK_PacAnexo_Paciente FOREIGN KEY (idPaciente) REFERENCES Paciente (idPaciente) ON DELETE CASCADE
ALTER TABLE PacDomicilio ADD CONSTRAINT FK_PacDomicilio_Paciente FOREIGN KEY (idPaciente) REFERENCES Paciente (idPaciente) ON DELETE CASCADE
ALTER TABLE PacContacto ADD CONSTRAINT FK_PacContacto_Paciente FOREIGN KEY (idPaciente) REFERENCES Paciente (idPaciente) ON DELETE CASCADE
ALTER TABLE PacBanco ADD CONSTRAINT FK_PacBanco_Paciente FOREIGN KEY (idPaciente) REFERENCES Paciente (idPaciente) ON DELETE CASCADE
ALTER TABLE RlEntPac ADD CONSTRAINT FK_RlEntPac_Paciente FOREIGN KEY (idPaciente) REFERENCES Paciente (idPaciente) ON DELETE CASCADE
GO
