-- Búsqueda de pacientes (frmBuscar: EXEC PBuscar_Paciente 0,0): el id y el nombre completo.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE PBuscar_Paciente
    @opcional nvarchar(128) = NULL,
    @caso nvarchar(128) = NULL
AS
SELECT idPaciente, ISNULL(Nombre, '') + ' ' + ISNULL(Apellido1, '') + ' ' + ISNULL(Apellido2, '') AS Paciente
FROM Paciente
ORDER BY Apellido1, Apellido2, Nombre
GO
