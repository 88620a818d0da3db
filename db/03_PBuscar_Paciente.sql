-- Búsqueda de pacientes (frmBuscar y FRMBuscar de las cajas con CbBuscarEntidad "paciente"; EXEC PBuscar_Paciente 0,0):
-- 0 id, 1 nombre completo (lo que copian las cajas de posición 1), 2 documento, 3 nº de historia.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE PBuscar_Paciente
    @opcional nvarchar(128) = NULL,
    @caso nvarchar(128) = NULL
AS
SELECT Paciente.idPaciente, ISNULL(Paciente.Nombre, '') + ' ' + ISNULL(Paciente.Apellido1, '') + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
       ISNULL(PacAnexo.NumIdentificador, '') + ISNULL(PacAnexo.Letra, '') AS Documento, HistoriaClinica.NumHistoria
FROM Paciente LEFT JOIN PacAnexo ON PacAnexo.idPaciente = Paciente.idPaciente
     LEFT JOIN HistoriaClinica ON HistoriaClinica.idPaciente = Paciente.idPaciente
ORDER BY Paciente.Apellido1, Paciente.Apellido2, Paciente.Nombre
GO
