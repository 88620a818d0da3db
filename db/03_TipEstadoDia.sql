-- Estados del día en el calendario de la agenda (005, 037): colores por nombre. 1 inhábil, 2 completo,
-- 3 con huecos libres, 5 ausencia del profesional.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipEstadoDia (
    idTipEstadoDia int NOT NULL PRIMARY KEY,
    DesTipEstadoDia nvarchar(100) NULL,
    ColorFondo nvarchar(50) NULL,
    ColorLetra nvarchar(50) NULL
)
GO
INSERT INTO TipEstadoDia (idTipEstadoDia, DesTipEstadoDia, ColorFondo, ColorLetra) VALUES
(1, N'Inhábil', N'Red', N'White'), (2, N'Completo', N'LightSkyBlue', N'Black'), (3, N'Con huecos libres', N'LightGreen', N'Black'),
(5, N'Ausencia', N'Orange', N'Black')
GO
