-- Contactos del paciente: teléfonos, correo (038 alta en línea).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PacContacto (
    idPacContacto int NOT NULL PRIMARY KEY,
    idPaciente int NULL,
    idTipContacto int NULL,
    Contacto nvarchar(100) NULL,
    Observaciones nvarchar(255) NULL
)
GO
