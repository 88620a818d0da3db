-- Agenda: entradas (AgeDiario) y sus personas, clientes, proveedores, proyectos y residentes (RLAge*); las
-- escriben la agenda y los avisos de las fichas. Tipos de cita, agendas que puede ver cada persona (PerAgeSeg),
-- equipos de red de cada persona (UpdateEquipoRed) y los mensajes de red que manda ENVIOMENSAJE.
USE NC_POLICLINICAS_CD
GO
-- RellenarText (Agenda_F_Comunicacion) lee las columnas 0 a 6 por posición.
CREATE TABLE AgeDiario (
    idAgeDiario int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(max) NULL,
    Fecha datetime NULL,
    HoraInicio nvarchar(5) NULL,
    HoraFinal nvarchar(5) NULL,
    idClasificacionAgeDiario int NULL,
    idTipEstadoDia int NULL,
    Asunto nvarchar(255) NULL,
    Ubicacion nvarchar(255) NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL,
    idTipCita int NULL,
    DiasAntelacion int NULL,
    idTablaRel int NULL,
    NomTablaRel nvarchar(100) NULL,
    NomFormulario nvarchar(100) NULL
)
GO
CREATE TABLE RLAgePer (
    idRLAgePer int NOT NULL PRIMARY KEY,
    idAgeDiario int NULL,
    idPersonal int NULL,
    Propietario bit NOT NULL DEFAULT 0,
    Leido bit NOT NULL DEFAULT 0,
    Confirmado bit NOT NULL DEFAULT 0,
    idPerLeyenda int NULL,
    Hecho bit NOT NULL DEFAULT 0
)
GO
CREATE TABLE RLAgeCli (
    idRLAgeCli int NOT NULL PRIMARY KEY,
    idAgeDiario int NULL,
    idCliente int NULL
)
GO
CREATE TABLE RLAgePro (
    idRLAgePro int NOT NULL PRIMARY KEY,
    idAgeDiario int NULL,
    idProveedor int NULL
)
GO
CREATE TABLE RLAgePry (
    idRLAgePry int NOT NULL PRIMARY KEY,
    idAgeDiario int NULL,
    idPryGestion int NULL
)
GO
CREATE TABLE RLAgeRes (
    idRLAgeRes int NOT NULL PRIMARY KEY,
    idAgeDiario int NULL,
    idResidente int NULL
)
GO
CREATE TABLE TipCita (
    idTipCita int NOT NULL PRIMARY KEY,
    DesTipCita nvarchar(100) NULL
)
GO
CREATE TABLE PerAgeSeg (
    idPerAgeSeg int NOT NULL PRIMARY KEY,
    idPersonal int NOT NULL,
    idPersonalSeguridad int NOT NULL
)
GO
CREATE TABLE UpdateEquipoRed (
    idUpdateEquipoRed int NOT NULL PRIMARY KEY,
    Nombre nvarchar(100) NOT NULL,
    idPersonal int NULL
)
GO
-- Lo que ENVIOMENSAJE manda a cada equipo (aquí queda anotado en vez de aparecer en la pantalla del equipo).
CREATE TABLE MensajeRed (
    idMensajeRed int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Equipo nvarchar(100) NULL,
    Mensaje nvarchar(1000) NULL,
    Fecha datetime NULL
)
GO
CREATE PROCEDURE ENVIOMENSAJE
    @mensaje nvarchar(1000),
    @equipo nvarchar(100)
AS
BEGIN
    INSERT INTO MensajeRed (Equipo, Mensaje, Fecha) VALUES (@equipo, @mensaje, GETDATE())
END
GO
INSERT INTO TipCita (idTipCita, DesTipCita) VALUES (1, N'Mensaje'), (2, N'Cita'), (3, N'Reunión'), (4, N'Tarea')
GO
-- ADMIN (personal 1) ve su agenda y la de la persona 1100.
INSERT INTO PerAgeSeg (idPerAgeSeg, idPersonal, idPersonalSeguridad) VALUES (1100, 1, 1), (1101, 1, 1100), (1102, 1100, 1100)
INSERT INTO UpdateEquipoRed (idUpdateEquipoRed, Nombre, idPersonal) VALUES (1100, N'PUESTO1', 1), (1101, N'PUESTO1100', 1100)
GO
