-- Citas de la agenda (036/037 agenda médica, 024 recepción, 038 citas de los tratamientos). Columnas en el
-- orden en que 037 (INSERT ... SELECT sin lista) las copia; horas 'HH:mm' como texto.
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
    Observaciones nvarchar(1000) NULL,
    Documentacion nvarchar(1000) NULL,
    Recepcionada int NULL DEFAULT 0,
    Confirmar int NULL DEFAULT 0,
    idAgeTratamiento int NULL,
    HoraInicioAuto nvarchar(5) NULL,
    HoraFinAuto nvarchar(5) NULL,
    NumExpediente nvarchar(50) NULL,
    idTratamiento int NULL
)
GO
