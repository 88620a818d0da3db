-- Personal (052 Personal_F_General sobre FormFicha, desde la tabla del menú opPersonal_T_General): listas de
-- valores de sus combos (fila 0 en blanco; en TipDia el id es el día de la semana, 1 lunes .. 7 domingo, y 0 ningún
-- día), las tablas de relación que sólo usa esta ficha (columnas en el orden de los Tag txt<tabla>_<n>), la
-- consulta predefinida del usuario 1 (Personal_T_General_Todos, con el id en la primera columna) y la rejilla de
-- cada pestaña (Personal_<tabla>: las columnas de la tabla y, por cada combo, la descripción Des<Tip>).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipEstadoPersonal (
    idTipEstadoPersonal int NOT NULL PRIMARY KEY,
    DesTipEstadoPersonal nvarchar(100) NULL
)
GO
INSERT INTO TipEstadoPersonal (idTipEstadoPersonal, DesTipEstadoPersonal) VALUES
(0, N''), (1, N'Activo'), (2, N'Baja')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Estados del personal', N'SCHEMA', N'dbo', N'TABLE', N'TipEstadoPersonal'
GO
CREATE TABLE TipCatProfesional (
    idTipCatProfesional int NOT NULL PRIMARY KEY,
    DesTipCatProfesional nvarchar(100) NULL
)
GO
INSERT INTO TipCatProfesional (idTipCatProfesional, DesTipCatProfesional) VALUES
(0, N''), (1, N'Médico'), (2, N'Fisioterapeuta'), (3, N'Enfermero'), (4, N'Auxiliar'), (5, N'Administrativo')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Categorías profesionales', N'SCHEMA', N'dbo', N'TABLE', N'TipCatProfesional'
GO
CREATE TABLE TipContrato (
    idTipContrato int NOT NULL PRIMARY KEY,
    DesTipContrato nvarchar(100) NULL
)
GO
INSERT INTO TipContrato (idTipContrato, DesTipContrato) VALUES
(0, N''), (1, N'Indefinido'), (2, N'Temporal'), (3, N'Prácticas'), (4, N'Autónomo')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de contrato', N'SCHEMA', N'dbo', N'TABLE', N'TipContrato'
GO
CREATE TABLE TipDia (
    idTipDia int NOT NULL PRIMARY KEY,
    DesTipDia nvarchar(100) NULL
)
GO
INSERT INTO TipDia (idTipDia, DesTipDia) VALUES
(0, N''), (1, N'Lunes'), (2, N'Martes'), (3, N'Miércoles'), (4, N'Jueves'), (5, N'Viernes'), (6, N'Sábado'), (7, N'Domingo')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Días de la semana', N'SCHEMA', N'dbo', N'TABLE', N'TipDia'
GO
CREATE TABLE TipDocumento (
    idTipDocumento int NOT NULL PRIMARY KEY,
    DesTipDocumento nvarchar(100) NULL
)
GO
INSERT INTO TipDocumento (idTipDocumento, DesTipDocumento) VALUES
(0, N''), (1, N'DNI'), (2, N'NIE'), (3, N'Pasaporte')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de documento de identidad', N'SCHEMA', N'dbo', N'TABLE', N'TipDocumento'
GO
CREATE TABLE TipIncidencia (
    idTipIncidencia int NOT NULL PRIMARY KEY,
    DesTipIncidencia nvarchar(100) NULL
)
GO
INSERT INTO TipIncidencia (idTipIncidencia, DesTipIncidencia) VALUES
(0, N''), (1, N'Vacaciones'), (2, N'Baja médica'), (3, N'Asuntos propios'), (4, N'Formación')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de incidencia', N'SCHEMA', N'dbo', N'TABLE', N'TipIncidencia'
GO
CREATE TABLE TipEstadoIncidencia (
    idTipEstadoIncidencia int NOT NULL PRIMARY KEY,
    DesTipEstadoIncidencia nvarchar(100) NULL
)
GO
INSERT INTO TipEstadoIncidencia (idTipEstadoIncidencia, DesTipEstadoIncidencia) VALUES
(0, N''), (1, N'Solicitada'), (2, N'Aprobada'), (3, N'Denegada')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Estados de incidencia', N'SCHEMA', N'dbo', N'TABLE', N'TipEstadoIncidencia'
GO
CREATE TABLE PerContrato (
    idPerContrato int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    idTipContrato int NULL,
    FecAlta datetime NULL,
    FecBaja datetime NULL,
    Incidencias nvarchar(500) NULL,
    Observaciones nvarchar(500) NULL
)
GO
CREATE TABLE PerBanco (
    idPerBanco int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    idTipBanco int NULL,
    Direccion nvarchar(200) NULL,
    CP nvarchar(15) NULL,
    Poblacion nvarchar(100) NULL,
    idTipProvincia int NULL,
    Predeterminado bit NOT NULL DEFAULT 0,
    Entidad nvarchar(4) NULL,
    Oficina nvarchar(4) NULL,
    DigitoControl nvarchar(2) NULL,
    NCuenta nvarchar(10) NULL
)
GO
CREATE TABLE PerDomicilio (
    idPerDomicilio int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    Domicilio nvarchar(200) NULL,
    Poblacion nvarchar(100) NULL,
    idTipProvincia int NULL,
    CP nvarchar(15) NULL,
    Predeterminado bit NOT NULL DEFAULT 0
)
GO
CREATE TABLE PerFormacion (
    idPerFormacion int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    Descripcion nvarchar(200) NULL,
    Lugar nvarchar(200) NULL,
    Fecha datetime NULL,
    Notas nvarchar(500) NULL
)
GO
CREATE TABLE PerUniforme (
    idPerUniforme int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    Elemento nvarchar(100) NULL,
    FecInicio datetime NULL,
    Incidencias nvarchar(500) NULL
)
GO
CREATE TABLE PerTelefono (
    idPerTelefono int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    Telefono nvarchar(20) NULL,
    Descripcion nvarchar(100) NULL
)
GO
CREATE TABLE PerIdentificacion (
    idPerIdentificacion int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    idTipDocumento int NULL,
    NumIdentificacion nvarchar(20) NULL,
    Letra nvarchar(1) NULL,
    CIP nvarchar(20) NULL,
    NumSS nvarchar(20) NULL
)
GO
INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta, Predefinida) VALUES (511, 1, N'Personal_T_General', N'Todos', 1)
GO
CREATE PROCEDURE Personal_T_General_Todos
AS
SELECT Personal.idPersonal, Personal.Nombre, Personal.Apellido1, Personal.Apellido2, TipEstadoPersonal.DesTipEstadoPersonal AS Estado
FROM Personal LEFT OUTER JOIN TipEstadoPersonal ON Personal.idTipEstadoPersonal = TipEstadoPersonal.idTipEstadoPersonal
ORDER BY Personal.Apellido1, Personal.Nombre
GO
CREATE PROCEDURE Personal_peranexo
    @opcional int,
    @caso nvarchar(50)
AS
SELECT PerAnexo.*, TipSexo.DesTipSexo, TipDepartamento.DesTipDepartamento, TipCatProfesional.DesTipCatProfesional
FROM PerAnexo LEFT OUTER JOIN TipSexo ON PerAnexo.idTipSexo = TipSexo.idTipSexo LEFT OUTER JOIN TipDepartamento ON PerAnexo.idTipDepartamento = TipDepartamento.idTipDepartamento LEFT OUTER JOIN TipCatProfesional ON PerAnexo.idTipCatProfesional = TipCatProfesional.idTipCatProfesional
WHERE PerAnexo.idPersonal = @opcional
ORDER BY PerAnexo.idPerAnexo
GO
CREATE PROCEDURE Personal_percontrato
    @opcional int,
    @caso nvarchar(50)
AS
SELECT PerContrato.*, TipContrato.DesTipContrato
FROM PerContrato LEFT OUTER JOIN TipContrato ON PerContrato.idTipContrato = TipContrato.idTipContrato
WHERE PerContrato.idPersonal = @opcional
ORDER BY PerContrato.idPerContrato
GO
CREATE PROCEDURE Personal_perbanco
    @opcional int,
    @caso nvarchar(50)
AS
SELECT PerBanco.*, TipBanco.DesTipBanco, TipProvincia.DesTipProvincia
FROM PerBanco LEFT OUTER JOIN TipBanco ON PerBanco.idTipBanco = TipBanco.idTipBanco LEFT OUTER JOIN TipProvincia ON PerBanco.idTipProvincia = TipProvincia.idTipProvincia
WHERE PerBanco.idPersonal = @opcional
ORDER BY PerBanco.idPerBanco
GO
CREATE PROCEDURE Personal_perdomicilio
    @opcional int,
    @caso nvarchar(50)
AS
SELECT PerDomicilio.*, TipProvincia.DesTipProvincia
FROM PerDomicilio LEFT OUTER JOIN TipProvincia ON PerDomicilio.idTipProvincia = TipProvincia.idTipProvincia
WHERE PerDomicilio.idPersonal = @opcional
ORDER BY PerDomicilio.idPerDomicilio
GO
CREATE PROCEDURE Personal_performacion
    @opcional int,
    @caso nvarchar(50)
AS
SELECT PerFormacion.*
FROM PerFormacion
WHERE PerFormacion.idPersonal = @opcional
ORDER BY PerFormacion.idPerFormacion
GO
CREATE PROCEDURE Personal_perincidencia
    @opcional int,
    @caso nvarchar(50)
AS
SELECT PerIncidencia.*, TipIncidencia.DesTipIncidencia, TipEstadoIncidencia.DesTipEstadoIncidencia
FROM PerIncidencia LEFT OUTER JOIN TipIncidencia ON PerIncidencia.idTipIncidencia = TipIncidencia.idTipIncidencia LEFT OUTER JOIN TipEstadoIncidencia ON PerIncidencia.idTipEstadoIncidencia = TipEstadoIncidencia.idTipEstadoIncidencia
WHERE PerIncidencia.idPersonal = @opcional
ORDER BY PerIncidencia.idPerIncidencia
GO
CREATE PROCEDURE Personal_peruniforme
    @opcional int,
    @caso nvarchar(50)
AS
SELECT PerUniforme.*
FROM PerUniforme
WHERE PerUniforme.idPersonal = @opcional
ORDER BY PerUniforme.idPerUniforme
GO
CREATE PROCEDURE Personal_pertelefono
    @opcional int,
    @caso nvarchar(50)
AS
SELECT PerTelefono.*
FROM PerTelefono
WHERE PerTelefono.idPersonal = @opcional
ORDER BY PerTelefono.idPerTelefono
GO
CREATE PROCEDURE Personal_peridentificacion
    @opcional int,
    @caso nvarchar(50)
AS
SELECT PerIdentificacion.*, TipDocumento.DesTipDocumento
FROM PerIdentificacion LEFT OUTER JOIN TipDocumento ON PerIdentificacion.idTipDocumento = TipDocumento.idTipDocumento
WHERE PerIdentificacion.idPersonal = @opcional
ORDER BY PerIdentificacion.idPerIdentificacion
GO
CREATE PROCEDURE Personal_perhorario
    @opcional int,
    @caso nvarchar(50)
AS
SELECT PerHorario.*, TipDia.DesTipDia
FROM PerHorario LEFT OUTER JOIN TipDia ON PerHorario.idTipDia = TipDia.idTipDia
WHERE PerHorario.idPersonal = @opcional
ORDER BY PerHorario.idPerHorario
GO
CREATE PROCEDURE Personal_percfgagecita
    @opcional int,
    @caso nvarchar(50)
AS
SELECT PerCfgAgeCita.*, TipAgeCita.DesTipAgeCita
FROM PerCfgAgeCita LEFT OUTER JOIN TipAgeCita ON PerCfgAgeCita.idTipAgeCita = TipAgeCita.idTipAgeCita
WHERE PerCfgAgeCita.idPersonal = @opcional
ORDER BY PerCfgAgeCita.idPerCfgAgeCita
GO
CREATE PROCEDURE Personal_perleyenda
    @opcional int,
    @caso nvarchar(50)
AS
SELECT PerLeyenda.*
FROM PerLeyenda
WHERE PerLeyenda.idPersonal = @opcional
ORDER BY PerLeyenda.idPerLeyenda
GO
-- Las tablas de relación de las pestañas de la ficha cuelgan de Personal: al borrar el registro se borran sus filas.
ALTER TABLE PerAnexo ADD CONSTRAINT FK_PerAnexo_Personal FOREIGN KEY (idPersonal) REFERENCES Personal (idPersonal) ON DELETE CASCADE
ALTER TABLE PerContrato ADD CONSTRAINT FK_PerContrato_Personal FOREIGN KEY (idPersonal) REFERENCES Personal (idPersonal) ON DELETE CASCADE
ALTER TABLE PerBanco ADD CONSTRAINT FK_PerBanco_Personal FOREIGN KEY (idPersonal) REFERENCES Personal (idPersonal) ON DELETE CASCADE
ALTER TABLE PerDomicilio ADD CONSTRAINT FK_PerDomicilio_Personal FOREIGN KEY (idPersonal) REFERENCES Personal (idPersonal) ON DELETE CASCADE
ALTER TABLE PerFormacion ADD CONSTRAINT FK_PerFormacion_Personal FOREIGN KEY (idPersonal) REFERENCES Personal (idPersonal) ON DELETE CASCADE
ALTER TABLE PerIncidencia ADD CONSTRAINT FK_PerIncidencia_Personal FOREIGN KEY (idPersonal) REFERENCES Personal (idPersonal) ON DELETE CASCADE
ALTER TABLE PerUniforme ADD CONSTRAINT FK_PerUniforme_Personal FOREIGN KEY (idPersonal) REFERENCES Personal (idPersonal) ON DELETE CASCADE
ALTER TABLE PerTelefono ADD CONSTRAINT FK_PerTelefono_Personal FOREIGN KEY (idPersonal) REFERENCES Personal (idPersonal) ON DELETE CASCADE
ALTER TABLE PerIdentificacion ADD CONSTRAINT FK_PerIdentificacion_Personal FOREIGN KEY (idPersonal) REFERENCES Personal (idPersonal) ON DELETE CASCADE
ALTER TABLE PerHorario ADD CONSTRAINT FK_PerHorario_Personal FOREIGN KEY (idPersonal) REFERENCES Personal (idPersonal) ON DELETE CASCADE
ALTER TABLE PerCfgAgeCita ADD CONSTRAINT FK_PerCfgAgeCita_Personal FOREIGN KEY (idPersonal) REFERENCES Personal (idPersonal) ON DELETE CASCADE
GO
