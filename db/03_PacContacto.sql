-- Contactos del paciente, pestaña paccontacto de 051 (orden de los Tag); 036/037 y las etiquetas leen Opcion
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PacContacto (
    idPacContacto int NOT NULL PRIMARY KEY,
    idPaciente int NULL,
    Opcion nvarchar(100) NULL,
    idTipContacto int NULL,
    Observaciones nvarchar(255) NULL
)
GO
INSERT INTO PacContacto (idPacContacto, idPaciente, Opcion, idTipContacto, Observaciones) VALUES (1400, 1400, N'600111222', 2, NULL)
GO
