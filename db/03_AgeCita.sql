-- Citas de la agenda (AgeCita): una fila por cita o hueco de un profesional. El orden de las columnas es el que
-- escriben los INSERT sin lista de columnas (036/037 frmCita, PegarCita, frmCambiarFecha); las horas son texto HH:mm
-- (036 las compara como texto); Recepcionada y Confirmar reciben CInt(Boolean) (-1 o 0).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE AgeCita (
    idAgeCita int NOT NULL PRIMARY KEY,
    idTipAgecita int NULL,
    Fecha datetime NULL,
    HoraInicio nvarchar(5) NULL,
    HoraFin nvarchar(5) NULL,
    idEntFacturable int NULL,
    idPaciente int NULL,
    idPersonal int NULL,
    idTipSala int NULL,
    idTipRegistro int NULL,
    Observaciones nvarchar(max) NULL,
    Documentacion nvarchar(max) NULL,
    Recepcionada bit NOT NULL DEFAULT 0,
    Confirmar bit NOT NULL DEFAULT 0,
    idAgeTratamiento int NULL,
    HoraInicioAuto nvarchar(5) NULL,
    HoraFinAuto nvarchar(5) NULL,
    NumExpediente nvarchar(50) NULL,
    idTratamiento int NULL
)
GO
