-- Avisos de la pantalla de la sala de espera (AvisoTV): la cita (036 frmCita) escribe por posición id, cita,
-- sala, en espera, hora de llegada (HH:mm), llamado y hora de llamada; la agenda médica (037) lee HoraEnEspera,
-- Llamado y HoraLlamada, y AvisosTV (034) lista los llamados (Llamado = 1) con la sala de su cita.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE AvisoTV (
    idAvisoTV int NOT NULL PRIMARY KEY,
    idAgeCita int NULL,
    idTipSala int NULL,
    EnEspera bit NOT NULL DEFAULT 0,
    HoraEnEspera nvarchar(5) NULL,
    Llamado bit NOT NULL DEFAULT 0,
    HoraLlamada nvarchar(5) NULL
)
GO
