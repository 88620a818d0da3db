-- Tratamientos de agenda de un paciente (037 frmNuevoTratamiento: id, nombre, paciente; AgeCita.idAgeTratamiento).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE AgeTratamiento (
    idAgeTratamiento int NOT NULL PRIMARY KEY,
    DesAgeTratamiento nvarchar(200) NULL,
    idPaciente int NULL
)
GO
