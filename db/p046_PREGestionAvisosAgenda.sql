-- Avisos de agenda: qué pestaña de ficha avisa a qué grupo (CfgAgenda) y a qué usuarios (CfgAgeEnvio;
-- FRMGestionAvisosAgenda muestra el usuario tras las cuatro columnas de la tabla).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CfgAgenda (
    idCfgAgenda int NOT NULL PRIMARY KEY,
    idCfgCampo int NOT NULL,
    idCfgGrupo int NOT NULL,
    Mensaje nvarchar(255) NULL
)
GO
CREATE TABLE CfgAgeEnvio (
    idCfgAgeEnvio int NOT NULL PRIMARY KEY,
    idCfgAgenda int NOT NULL,
    idCfgUsuario int NOT NULL,
    Observaciones nvarchar(255) NULL
)
GO
