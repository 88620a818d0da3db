-- Tratamientos de un paciente (038 los crea y les da citas; la cita 036/037 busca los del paciente).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Tratamiento (
    idTratamiento int NOT NULL PRIMARY KEY,
    DesTratamiento nvarchar(200) NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL,
    idPaciente int NULL
)
GO
