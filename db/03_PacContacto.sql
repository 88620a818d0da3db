-- Contactos del paciente (pestaña paccontacto de 051; el botón Teléfono de la cita lista Opcion).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PacContacto (
    idPacContacto int NOT NULL PRIMARY KEY,
    idPaciente int NULL,
    idTipContacto int NULL,
    Opcion nvarchar(100) NULL,
    Observaciones nvarchar(255) NULL
)
GO
