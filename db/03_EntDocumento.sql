-- Documentos de la entidad facturable (pestaña entdocumento de 040): tipo, ruta del fichero y descripción.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE EntDocumento (
    idEntDocumento int NOT NULL PRIMARY KEY,
    idEntFacturable int NULL,
    idTipDocEntidad int NULL,
    Ruta nvarchar(500) NULL,
    Descripcion nvarchar(200) NULL
)
GO
