-- Plantillas de Word ligadas a una consulta (Plantilla), los grupos que pueden usarlas (PlanGrupo), los documentos
-- hechos con ellas (DOCUMENTO), los procedimientos que guardan el fichero de Word de cada una (UploadPlantilla,
-- UploadDocumento: @opcional el fichero, @caso el id) y la búsqueda de consultas de FRMPlantillas (PBuscar_consulta).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Plantilla (
    idPlantilla int NOT NULL PRIMARY KEY,
    idUsuario int NULL,
    Referencia nvarchar(50) NULL,
    Nombre nvarchar(150) NULL,
    idConsulta int NOT NULL DEFAULT -2,
    Plantilla varbinary(max) NULL
)
GO
CREATE TABLE PlanGrupo (
    idPlanGrupo int NOT NULL PRIMARY KEY,
    idPlantilla int NOT NULL,
    idCfgGrupo int NOT NULL
)
GO
CREATE TABLE DOCUMENTO (
    idDocumento int NOT NULL PRIMARY KEY,
    idPlantilla int NOT NULL,
    idUsuario int NOT NULL,
    Nombre nvarchar(150) NULL,
    Fecha datetime NULL,
    Documento varbinary(max) NULL
)
GO
CREATE PROCEDURE UploadPlantilla
    @opcional varbinary(max),
    @caso int
AS
UPDATE Plantilla SET Plantilla = @opcional WHERE idPlantilla = @caso
GO
CREATE PROCEDURE UploadDocumento
    @opcional varbinary(max),
    @caso int
AS
UPDATE DOCUMENTO SET Documento = @opcional WHERE idDocumento = @caso
GO
CREATE PROCEDURE PBuscar_consulta
    @opcional nvarchar(128) = NULL,
    @caso nvarchar(128) = NULL
AS
SELECT idConsulta, NombreForm AS Pantalla, NombreConsulta AS Consulta
FROM Consulta
ORDER BY NombreForm, NombreConsulta
GO
