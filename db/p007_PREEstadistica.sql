-- Listas de la estadística (frmEstadistica): agrupación de fechas, tipo de diagrama y tipo de resumen. Cada id es
-- el valor del enumerado al que el código lo convierte (PivotGroupInterval, ViewType, PivotSummaryType).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE CfgEstAgrupFecha (
    idCfgEstAgrupFecha int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(50) NULL
)
GO
INSERT INTO CfgEstAgrupFecha (idCfgEstAgrupFecha, Descripcion) VALUES
(1, N'Fecha'), (2, N'Día del mes'), (3, N'Día de la semana'), (4, N'Día del año'), (5, N'Semana del mes'),
(6, N'Semana del año'), (7, N'Mes'), (8, N'Trimestre'), (9, N'Año')
GO
CREATE TABLE CfgEstTipoDiagrama (
    idCfgEstTipoDiagrama int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(50) NULL,
    ValorReal nvarchar(50) NULL
)
GO
INSERT INTO CfgEstTipoDiagrama (idCfgEstTipoDiagrama, Descripcion, ValorReal) VALUES
(0, N'Barras', N'Bar'), (1, N'Barras apiladas', N'StackedBar'), (2, N'Barras apiladas al 100%', N'FullStackedBar'),
(5, N'Tarta', N'Pie'), (6, N'Anillo', N'Doughnut'), (8, N'Puntos', N'Point'), (10, N'Líneas', N'Line'),
(12, N'Curvas', N'Spline'), (15, N'Áreas', N'Area'), (17, N'Áreas apiladas', N'StackedArea'),
(34, N'Barras 3D', N'Bar3D'), (35, N'Barras apiladas 3D', N'StackedBar3D'), (40, N'Tarta 3D', N'Pie3D'),
(41, N'Anillo 3D', N'Doughnut3D'), (43, N'Líneas 3D', N'Line3D'), (46, N'Áreas 3D', N'Area3D')
GO
CREATE TABLE CfgEstTipoResumen (
    idCfgEstTipoResumen int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(50) NULL
)
GO
INSERT INTO CfgEstTipoResumen (idCfgEstTipoResumen, Descripcion) VALUES
(1, N'Suma'), (0, N'Cuenta'), (2, N'Mínimo'), (3, N'Máximo'), (4, N'Media'), (5, N'Desviación típica'),
(6, N'Desviación típica de la población'), (7, N'Varianza'), (8, N'Varianza de la población')
GO
