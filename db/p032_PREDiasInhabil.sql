-- Días inhábiles (032 DiasInhabil_F_General sobre FormFichaSimple; 037 pinta los del mes en la agenda):
-- columnas en el orden de los Tag de la ficha (text_0..text_3). Consulta predefinida del usuario 1 para la
-- tabla del menú (DiasInhabil_T_General) y su procedimiento, con el id en la primera columna.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE DiasInhabil (
    idDiasInhabil int NOT NULL PRIMARY KEY,
    FechaInhabil datetime NULL,
    Año int NULL,
    Descripcion nvarchar(100) NULL
)
GO
INSERT INTO DiasInhabil (idDiasInhabil, FechaInhabil, Año, Descripcion) VALUES
(1, '01/01/2026', 2026, N'Año Nuevo'),
(2, '06/01/2026', 2026, N'Epifanía del Señor'),
(3, '01/05/2026', 2026, N'Fiesta del Trabajo'),
(4, '15/08/2026', 2026, N'Asunción de la Virgen'),
(5, '12/10/2026', 2026, N'Fiesta Nacional de España'),
(6, '08/12/2026', 2026, N'Inmaculada Concepción'),
(7, '25/12/2026', 2026, N'Natividad del Señor'),
(8, '01/01/2027', 2027, N'Año Nuevo'),
(9, '06/01/2027', 2027, N'Epifanía del Señor')
GO
INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta, Predefinida) VALUES (522, 1, N'DiasInhabil_T_General', N'Todos', 1)
GO
CREATE PROCEDURE DiasInhabil_T_General_Todos
AS
SELECT idDiasInhabil, FechaInhabil AS Dia, Año, Descripcion
FROM DiasInhabil
ORDER BY FechaInhabil
GO
