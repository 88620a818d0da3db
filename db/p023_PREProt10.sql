-- Procedimientos Prot10 (023 Prot10_F_General sobre FormFichaSimple): columnas en el orden de los Tag de la
-- ficha (text_0..text_6); el sexo (combo tipsexo) es por defecto 3 = Ambos. Consulta predefinida del usuario 1
-- para la tabla del menú (Prot10_T_General) y su procedimiento, con el id en la primera columna.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Prot10 (
    idProt10 int NOT NULL PRIMARY KEY,
    CodProt10 nvarchar(20) NULL,
    DesProt10 nvarchar(255) NULL,
    idTipSexo int NULL DEFAULT 3,
    EdadMinima int NULL,
    EdadMaxima int NULL,
    Tipo nvarchar(100) NULL
)
GO
INSERT INTO Prot10 (idProt10, CodProt10, DesProt10, idTipSexo, EdadMinima, EdadMaxima, Tipo) VALUES
(1, N'89.03', N'Entrevista y evaluación global', 3, 0, 99, N'Diagnóstico'),
(2, N'93.11', N'Ejercicio terapéutico asistido', 3, 0, 99, N'Rehabilitación'),
(3, N'93.39', N'Otra fisioterapia', 3, 0, 99, N'Rehabilitación'),
(4, N'75.34', N'Monitorización fetal', 2, 14, 55, N'Obstetricia')
GO
INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta, Predefinida) VALUES (222, 1, N'Prot10_T_General', N'Todos', 1)
GO
CREATE PROCEDURE Prot10_T_General_Todos
AS
SELECT Prot10.idProt10, Prot10.CodProt10 AS Codigo, Prot10.DesProt10 AS Descripcion, TipSexo.DesTipSexo AS Sexo,
       Prot10.EdadMinima, Prot10.EdadMaxima, Prot10.Tipo
FROM Prot10 LEFT JOIN TipSexo ON TipSexo.idTipSexo = Prot10.idTipSexo
ORDER BY Prot10.CodProt10
GO
