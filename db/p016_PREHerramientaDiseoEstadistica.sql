-- Diseños guardados de la estadística (rejilla dinámica y gráfico) por consulta y usuario, y el procedimiento
-- que sube el XML del diseño (frmDiseñosEstadistica; frmEstadistica los lista y los carga).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CfgEstDiseño (
    idCfgEstDiseño int NOT NULL PRIMARY KEY,
    idConsulta int NULL,
    NombreDiseño nvarchar(100) NULL,
    NombreFormulario nvarchar(100) NULL,
    idCfgUsuario int NULL,
    Predefinida bit NOT NULL DEFAULT 0,
    idCfgEstTipoDiagrama int NULL,
    VerEtiquetas bit NOT NULL DEFAULT 0,
    DiseñoPV varbinary(max) NULL
)
GO
CREATE PROCEDURE UploadDiseñoPV
    @opcional varbinary(max),
    @caso int
AS
UPDATE CfgEstDiseño SET DiseñoPV = @opcional WHERE idCfgEstDiseño = @caso
GO
