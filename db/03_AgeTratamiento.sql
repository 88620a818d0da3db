-- Tratamientos de agenda de un paciente (037 frmNuevoTratamiento: id, nombre, paciente; AgeCita.idAgeTratamiento;
-- 041 lee Tratamiento, el nombre con que sale en la facturación por tratamiento).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE AgeTratamiento (
    idAgeTratamiento int NOT NULL PRIMARY KEY,
    DesAgeTratamiento nvarchar(200) NULL,
    idPaciente int NULL,
    Tratamiento nvarchar(200) NULL
)
GO
