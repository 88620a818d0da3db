-- Documentos de la entidad facturable (pestaña entdocumento de 040): tipo, descripción y ruta del fichero.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE EntDocumento (
    idEntDocumento int NOT NULL PRIMARY KEY,
    idEntFacturable int NULL,
    idTipDocEntidad int NULL,
    Descripcion nvarchar(200) NULL,
    Ruta nvarchar(500) NULL
)
GO
