-- Informes configurados por entrada del menú (menú Imprimir de frmTabla, FormFicha y las pantallas de acción):
-- NombreInterno es el fichero del informe, RutaInforme su carpeta, SQLValido el procedimiento de sus datos,
-- idCfgTipInforme 1 = informe de las filas seleccionadas. 037 y 051 leen la carpeta como columna 4.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CfgInforme (
    idCfgInforme int NOT NULL PRIMARY KEY,
    NombreInterno nvarchar(150) NOT NULL,
    NombreExterno nvarchar(150) NULL,
    idCfgCampo int NOT NULL,
    RutaInforme nvarchar(255) NULL,
    idCfgTipInforme int NOT NULL DEFAULT 1,
    SQLValido nvarchar(150) NULL
)
GO
