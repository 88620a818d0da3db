-- Tratamientos de fisioterapia (038 frmCrearTratamiento: cabecera, horario semanal Lunes..Domingo 'HH:mm' o NULL;
-- 036 frmCita busca los del paciente). Sus citas son las filas de AgeCita con su idTratamiento.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Tratamiento (
    idTratamiento int NOT NULL PRIMARY KEY,
    idPaciente int NULL,
    idPersonalMedico int NULL,
    idEntFacturable int NULL,
    idHisEpisodioClinico int NULL,
    idPersonalFisio int NULL,
    idRlEntCnt int NULL,
    DesTratamiento nvarchar(255) NULL,
    Medico nvarchar(100) NULL,
    Hospital nvarchar(100) NULL,
    NumExpediente nvarchar(50) NULL,
    NumAutorizacion nvarchar(50) NULL,
    Notas nvarchar(1000) NULL,
    NumSesiones int NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL,
    FecIQ datetime NULL,
    FecAH datetime NULL,
    Lunes nvarchar(5) NULL,
    Martes nvarchar(5) NULL,
    Miercoles nvarchar(5) NULL,
    Jueves nvarchar(5) NULL,
    Viernes nvarchar(5) NULL,
    Sabado nvarchar(5) NULL,
    Domingo nvarchar(5) NULL
)
GO
