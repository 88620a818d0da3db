-- Estilos de fila por columna de una consulta (048 frmEstilosGrid, 045 Cargar apariencia): cada fila de ConEstilo es
-- una condición de formato de la rejilla; idCfgTipCondicionEstilo es el valor de la condición de la rejilla
-- (1 Igual, 2 Distinto, 3 Entre, 4 No entre, 5 Menor, 6 Mayor, 7 Mayor o igual, 8 Menor o igual); los colores son
-- el ARGB como texto.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CfgTipCondicionEstilo (
    IdCfgTipCondicionEstilo int NOT NULL PRIMARY KEY,
    DesCfgTipCondicionEstilo nvarchar(50) NOT NULL
)
GO
INSERT INTO CfgTipCondicionEstilo (IdCfgTipCondicionEstilo, DesCfgTipCondicionEstilo) VALUES
    (1, N'Igual a'), (2, N'Distinto de'), (3, N'Entre'), (4, N'No entre'),
    (5, N'Menor que'), (6, N'Mayor que'), (7, N'Mayor o igual que'), (8, N'Menor o igual que')
GO
CREATE TABLE ConEstilo (
    IdConEstilo int NOT NULL PRIMARY KEY,
    IdConsulta int NULL,
    NombreColumna nvarchar(100) NULL,
    idCfgTipCondicionEstilo int NULL,
    Valor1 nvarchar(100) NULL,
    Valor2 nvarchar(100) NULL,
    ColorFondo nvarchar(20) NULL,
    ColorFondo2 nvarchar(20) NULL,
    TipoDegradado int NULL,
    TamañoFuente nvarchar(10) NULL
)
GO
