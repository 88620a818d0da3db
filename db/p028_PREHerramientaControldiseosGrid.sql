-- Diseños de rejilla de usuario (028 rejillas C1 de las fichas, 001 rejillas de las tablas): UploadDiseño guarda el
-- fichero del diseño (@opcional) en ConDiseño.Diseño de la fila @caso, que Nuevo ya insertó.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE UploadDiseño
    @opcional varbinary(max),
    @caso int
AS
UPDATE ConDiseño SET Diseño = @opcional WHERE idConDiseño = @caso
GO
