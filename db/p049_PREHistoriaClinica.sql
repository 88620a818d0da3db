-- Historias clínicas (049): consulta predefinida del usuario 1 para la tabla del menú y su procedimiento,
-- procedimientos de cada pestaña (HistoriaClinica_<pestaña> @opcional = id de la historia: columnas en el
-- orden de los Tag y, detrás, la descripción de cada combo), búsquedas PBuscar_* de la ficha y los informes.
USE NC_POLICLINICAS_CD
GO
INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta, Predefinida) VALUES (1400, 1, N'HistoriaClinica_T_General', N'Todos', 1)
GO
CREATE PROCEDURE HistoriaClinica_T_General_Todos
AS
SELECT idHistoriaClinica, NumHistoria, Nombre, Apellido1, Apellido2, DNI, NumSegSocial
FROM HistoriaClinica
ORDER BY Apellido1, Apellido2, Nombre
GO
CREATE PROCEDURE HistoriaClinica_hisdiagnosticomedico @opcional int, @caso nvarchar(50) AS
SELECT HisDiagnosticoMedico.*, TipDiagnostico.DesTipDiagnostico
FROM HisDiagnosticoMedico LEFT JOIN TipDiagnostico ON TipDiagnostico.idTipDiagnostico = HisDiagnosticoMedico.idTipDiagnostico
WHERE HisDiagnosticoMedico.idHistoriaClinica = @opcional ORDER BY HisDiagnosticoMedico.idHisDiagnosticoMedico
GO
CREATE PROCEDURE HistoriaClinica_histratamientofarmacologico @opcional int, @caso nvarchar(50) AS
SELECT HisTratamientoFarmacologico.*, TipPeriocidad.DesTipPeriocidad
FROM HisTratamientoFarmacologico LEFT JOIN TipPeriocidad ON TipPeriocidad.idTipPeriocidad = HisTratamientoFarmacologico.idTipPeriocidad
WHERE HisTratamientoFarmacologico.idHistoriaClinica = @opcional ORDER BY HisTratamientoFarmacologico.idHisTratamientoFarmacologico
GO
CREATE PROCEDURE HistoriaClinica_hisepisodioclinico @opcional int, @caso nvarchar(50) AS
SELECT * FROM HisEpisodioClinico WHERE idHistoriaClinica = @opcional ORDER BY idHisEpisodioClinico
GO
CREATE PROCEDURE HistoriaClinica_hisantecedentespersonal @opcional int, @caso nvarchar(50) AS
SELECT * FROM HisAntecedentesPersonal WHERE idHistoriaClinica = @opcional ORDER BY idHisAntecedentesPersonal
GO
CREATE PROCEDURE HistoriaClinica_hisanotacionesinternas @opcional int, @caso nvarchar(50) AS
SELECT * FROM HisAnotacionesInternas WHERE idHistoriaClinica = @opcional ORDER BY idHisAnotacionesInternas
GO
CREATE PROCEDURE HistoriaClinica_hisantecedentesginecologicos @opcional int, @caso nvarchar(50) AS
SELECT * FROM HisAntecedentesGinecologicos WHERE idHistoriaClinica = @opcional ORDER BY idHisAntecedentesGinecologicos
GO
CREATE PROCEDURE HistoriaClinica_hispruebassolicitadas @opcional int, @caso nvarchar(50) AS
SELECT HisPruebasSolicitadas.*, TipEspMed.DesTipEspMed, TipHisPrueba.DesTipHisPrueba
FROM HisPruebasSolicitadas LEFT JOIN TipEspMed ON TipEspMed.idTipEspMed = HisPruebasSolicitadas.idTipEspMed
     LEFT JOIN TipHisPrueba ON TipHisPrueba.idTipHisPrueba = HisPruebasSolicitadas.idTipHisPrueba
WHERE HisPruebasSolicitadas.idHistoriaClinica = @opcional ORDER BY HisPruebasSolicitadas.idHisPruebasSolicitadas
GO
CREATE PROCEDURE HistoriaClinica_hisexploracionclinicaorl @opcional int, @caso nvarchar(50) AS
SELECT * FROM HisExploracionClinicaOrl WHERE idHistoriaClinica = @opcional ORDER BY idHisExploracionClinicaOrl
GO
CREATE PROCEDURE HistoriaClinica_hisexploracionginecologica @opcional int, @caso nvarchar(50) AS
SELECT * FROM HisExploracionGinecologica WHERE idHistoriaClinica = @opcional ORDER BY idHisExploracionGinecologica
GO
CREATE PROCEDURE HistoriaClinica_hisexploracionobstetrica @opcional int, @caso nvarchar(50) AS
SELECT * FROM HisExploracionObstetrica WHERE idHistoriaClinica = @opcional ORDER BY idHisExploracionObstetrica
GO
-- Búsquedas de la ficha (EXEC PBuscar_<Tag del botón> <id de la historia o 0>, 0), leídas por posición.
CREATE PROCEDURE PBuscar_medicamento @opcional nvarchar(128) = NULL, @caso nvarchar(128) = NULL AS
SELECT idMedicamento, Nombre, Descripcion, Unidades FROM Medicamento ORDER BY Nombre
GO
CREATE PROCEDURE PBuscar_hisepisodioclinico @opcional int = 0, @caso nvarchar(128) = NULL AS
SELECT idHisEpisodioClinico, CONVERT(char(10), FecInicio, 103) AS Inicio, CONVERT(char(10), FecFin, 103) AS Fin, Observaciones
FROM HisEpisodioClinico WHERE idHistoriaClinica = @opcional ORDER BY FecInicio
GO
CREATE PROCEDURE PBuscar_hisdiagnosticomedico @opcional int = 0, @caso nvarchar(128) = NULL AS
SELECT HisDiagnosticoMedico.idHisDiagnosticoMedico, HisDiagnosticoMedico.DesDiagCIE10, HisDiagnosticoMedico.CodigoCIE10,
       CONVERT(char(10), HisEpisodioClinico.FecInicio, 103) AS InicioEpisodio, CONVERT(char(10), HisEpisodioClinico.FecFin, 103) AS FinEpisodio,
       HisEpisodioClinico.Observaciones AS Episodio, HisDiagnosticoMedico.Observaciones, HisDiagnosticoMedico.idHisEpisodioClinico
FROM HisDiagnosticoMedico LEFT JOIN HisEpisodioClinico ON HisEpisodioClinico.idHisEpisodioClinico = HisDiagnosticoMedico.idHisEpisodioClinico
WHERE HisDiagnosticoMedico.idHistoriaClinica = @opcional ORDER BY HisDiagnosticoMedico.idHisDiagnosticoMedico
GO
CREATE PROCEDURE PBuscar_diagcie10 @opcional nvarchar(128) = NULL, @caso nvarchar(128) = NULL AS
SELECT idDiagCIE10, CodigoCIE10, DesDiagCIE10 FROM DiagCIE10 ORDER BY CodigoCIE10
GO
-- Informes del menú Imprimir de la tabla de historias (221; tipo 2: EtiquetaCubeta abre el panel de las etiquetas
-- de cubeta, uno o todos; ConsultaExternaMedico sale de la historia elegida; los demás piden dos fechas, que
-- reciben en @opcional y @caso) y de la pestaña de episodios de la ficha (22103: item por nombre de fichero).
INSERT INTO CfgInforme (idCfgInforme, NombreInterno, NombreExterno, idCfgCampo, idCfgTipInforme, RutaInforme, SQLValido) VALUES
(1401, N'EtiquetaCubeta.rpt', N'Etiquetas de cubeta', 221, 2, N'\RECURSOS\RPT\', N'HistoriaClinica_EtiquetaCubeta_RPT'),
(1402, N'ConsultaExternaMedico.rpt', N'Consulta externa (médico)', 221, 2, N'\RECURSOS\RPT\', N'HistoriaClinica_ConsultaExternaMedico_RPT'),
(1403, N'EpisodiosEntreFechas.rpt', N'Episodios entre fechas', 221, 2, N'\RECURSOS\RPT\', N'HistoriaClinica_EpisodiosEntreFechas_RPT'),
(1404, N'ConsultaExternaMedico.rpt', N'Consulta externa (médico)', 22103, 2, N'\RECURSOS\RPT\', N'HistoriaClinica_ConsultaExternaMedico_RPT'),
(1405, N'GRAFICATENSION', N'Gráfica de tensión (Excel)', 22103, 2, N'\RECURSOS\RPT\', NULL)
GO
CREATE PROCEDURE HistoriaClinica_EtiquetaCubeta_RPT @id int AS
SELECT idHistoriaClinica, NumHistoria, Nombre, Apellido1, Apellido2
FROM HistoriaClinica WHERE @id = -1 OR idHistoriaClinica = @id
ORDER BY Apellido1, Apellido2, Nombre
GO
CREATE PROCEDURE HistoriaClinica_ConsultaExternaMedico_RPT @id int, @idRel int = 0 AS
SELECT HistoriaClinica.idHistoriaClinica, HistoriaClinica.NumHistoria, HistoriaClinica.Nombre, HistoriaClinica.Apellido1, HistoriaClinica.Apellido2,
       HisEpisodioClinico.FecInicio, HisEpisodioClinico.FecFin, HisEpisodioClinico.Observaciones AS Episodio
FROM HistoriaClinica LEFT JOIN HisEpisodioClinico ON HisEpisodioClinico.idHistoriaClinica = HistoriaClinica.idHistoriaClinica
     AND (@idRel = 0 OR HisEpisodioClinico.idHisEpisodioClinico = @idRel)
WHERE HistoriaClinica.idHistoriaClinica = @id
GO
CREATE PROCEDURE HistoriaClinica_ConsultaExternaMedico_SUBDiagnostico_RPT @id int AS
SELECT CodigoCIE10, DesDiagCIE10, Observaciones, Fecha FROM HisDiagnosticoMedico WHERE idHistoriaClinica = @id ORDER BY Fecha
GO
CREATE PROCEDURE HistoriaClinica_DerivacionUrgenciasMedico_SUBTratamiento_RPT @id int AS
SELECT NombreMedicamento, DescripcionMedicamento, TotalDia, FecInicio, FecFin FROM HisTratamientoFarmacologico WHERE idHistoriaClinica = @id ORDER BY FecInicio
GO
CREATE PROCEDURE HistoriaClinica_EpisodiosEntreFechas_RPT @opcional datetime, @caso datetime AS
SELECT HistoriaClinica.NumHistoria, HistoriaClinica.Nombre, HistoriaClinica.Apellido1, HistoriaClinica.Apellido2,
       HisEpisodioClinico.FecInicio, HisEpisodioClinico.FecFin, HisEpisodioClinico.Observaciones
FROM HisEpisodioClinico INNER JOIN HistoriaClinica ON HistoriaClinica.idHistoriaClinica = HisEpisodioClinico.idHistoriaClinica
WHERE HisEpisodioClinico.FecInicio >= @opcional AND HisEpisodioClinico.FecInicio <= @caso
ORDER BY HisEpisodioClinico.FecInicio
GO
-- Impresión de la historia en Word (plantilla de RECURSOS\DOT por tipo; Ruta, la carpeta donde se guarda el
-- documento, con la barra final) y carpeta de los consentimientos.
CREATE TABLE CfgDoc (
    idCfgDoc int NOT NULL PRIMARY KEY,
    Tipo nvarchar(10) NOT NULL,
    Ruta nvarchar(255) NULL,
    Plantilla nvarchar(150) NULL
)
GO
INSERT INTO CfgDoc (idCfgDoc, Tipo, Ruta, Plantilla) VALUES
(1, N'HC', N'RECURSOS\DOC\', N'HistoriaClinica.dot'), (2, N'HCG', N'RECURSOS\DOC\', N'HistoriaClinicaGinecologica.dot'),
(3, N'HCO', N'RECURSOS\DOC\', N'HistoriaClinicaObstetricia.dot'), (4, N'HCORL', N'RECURSOS\DOC\', N'HistoriaClinicaORL.dot')
GO
CREATE TABLE CfgProtocolo (
    idCfgProtocolo int NOT NULL PRIMARY KEY,
    Ruta nvarchar(255) NULL
)
GO
INSERT INTO CfgProtocolo (idCfgProtocolo, Ruta) VALUES (1, N'RECURSOS\DOC\')
GO
-- Las tablas de relación de las pestañas de la ficha cuelgan de HistoriaClinica: al borrar el registro se borran sus filas.
ALTER TABLE HisDiagnosticoMedico ADD CONSTRAINT FK_HisDiagnosticoMedico_HistoriaClinica FOREIGN KEY (idHistoriaClinica) REFERENCES HistoriaClinica (idHistoriaClinica) ON DELETE CASCADE
ALTER TABLE HisTratamientoFarmacologico ADD CONSTRAINT FK_HisTratamientoFarmacologico_HistoriaClinica FOREIGN KEY (idHistoriaClinica) REFERENCES HistoriaClinica (idHistoriaClinica) ON DELETE CASCADE
ALTER TABLE HisEpisodioClinico ADD CONSTRAINT FK_HisEpisodioClinico_HistoriaClinica FOREIGN KEY (idHistoriaClinica) REFERENCES HistoriaClinica (idHistoriaClinica) ON DELETE CASCADE
ALTER TABLE HisAntecedentesPersonal ADD CONSTRAINT FK_HisAntecedentesPersonal_HistoriaClinica FOREIGN KEY (idHistoriaClinica) REFERENCES HistoriaClinica (idHistoriaClinica) ON DELETE CASCADE
ALTER TABLE HisAnotacionesInternas ADD CONSTRAINT FK_HisAnotacionesInternas_HistoriaClinica FOREIGN KEY (idHistoriaClinica) REFERENCES HistoriaClinica (idHistoriaClinica) ON DELETE CASCADE
ALTER TABLE HisAntecedentesGinecologicos ADD CONSTRAINT FK_HisAntecedentesGinecologicos_HistoriaClinica FOREIGN KEY (idHistoriaClinica) REFERENCES HistoriaClinica (idHistoriaClinica) ON DELETE CASCADE
ALTER TABLE HisPruebasSolicitadas ADD CONSTRAINT FK_HisPruebasSolicitadas_HistoriaClinica FOREIGN KEY (idHistoriaClinica) REFERENCES HistoriaClinica (idHistoriaClinica) ON DELETE CASCADE
ALTER TABLE HisExploracionClinicaOrl ADD CONSTRAINT FK_HisExploracionClinicaOrl_HistoriaClinica FOREIGN KEY (idHistoriaClinica) REFERENCES HistoriaClinica (idHistoriaClinica) ON DELETE CASCADE
ALTER TABLE HisExploracionGinecologica ADD CONSTRAINT FK_HisExploracionGinecologica_HistoriaClinica FOREIGN KEY (idHistoriaClinica) REFERENCES HistoriaClinica (idHistoriaClinica) ON DELETE CASCADE
ALTER TABLE HisExploracionObstetrica ADD CONSTRAINT FK_HisExploracionObstetrica_HistoriaClinica FOREIGN KEY (idHistoriaClinica) REFERENCES HistoriaClinica (idHistoriaClinica) ON DELETE CASCADE
GO
