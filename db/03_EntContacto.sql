-- Contactos de la entidad facturable (pestaña entcontacto de 040).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE EntContacto (
    idEntContacto int NOT NULL PRIMARY KEY,
    idEntFacturable int NULL,
    Contacto nvarchar(200) NULL,
    idTipContacto int NULL,
    Observaciones nvarchar(500) NULL
)
GO
