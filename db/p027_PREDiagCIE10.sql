-- Diagnósticos CIE-10 (027 DiagCIE10_F_General sobre FormFichaSimple): columnas en el orden de los Tag de la
-- ficha (text_0..text_10); el sexo (combo tipsexo) es por defecto 3 = Ambos. Consulta predefinida del usuario 1
-- para la tabla del menú (DiagCIE10_T_General) y su procedimiento, con el id en la primera columna.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE DiagCIE10 (
    idDiagCIE10 int NOT NULL PRIMARY KEY,
    CodigoCIE10 nvarchar(20) NULL,
    DesDiagCIE10 nvarchar(255) NULL,
    Notas nvarchar(255) NULL,
    idTipSexo int NULL DEFAULT 3,
    EdadMinima int NULL,
    EdadMaxima int NULL,
    Categoria nvarchar(100) NULL,
    Sistema nvarchar(100) NULL,
    Anomalia nvarchar(100) NULL,
    Etiologia nvarchar(100) NULL
)
GO
INSERT INTO DiagCIE10 (idDiagCIE10, CodigoCIE10, DesDiagCIE10, Notas, idTipSexo, EdadMinima, EdadMaxima, Categoria, Sistema, Anomalia, Etiologia) VALUES
(1, N'I10', N'Hipertensión esencial (primaria)', NULL, 3, 0, 99, N'I10', N'Circulatorio', NULL, NULL),
(2, N'J45.9', N'Asma, no especificada', NULL, 3, 0, 99, N'J45', N'Respiratorio', NULL, NULL),
(3, N'M54.5', N'Lumbago no especificado', NULL, 3, 0, 99, N'M54', N'Osteomuscular', NULL, NULL),
(4, N'N95.1', N'Estados menopáusicos y climatéricos femeninos', NULL, 2, 40, 65, N'N95', N'Genitourinario', NULL, NULL)
GO
INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta, Predefinida) VALUES (223, 1, N'DiagCIE10_T_General', N'Todos', 1)
GO
CREATE PROCEDURE DiagCIE10_T_General_Todos
AS
SELECT DiagCIE10.idDiagCIE10, DiagCIE10.CodigoCIE10 AS Codigo, DiagCIE10.DesDiagCIE10 AS Descripcion, TipSexo.DesTipSexo AS Sexo,
       DiagCIE10.EdadMinima, DiagCIE10.EdadMaxima, DiagCIE10.Categoria, DiagCIE10.Sistema
FROM DiagCIE10 LEFT JOIN TipSexo ON TipSexo.idTipSexo = DiagCIE10.idTipSexo
ORDER BY DiagCIE10.CodigoCIE10
GO
