-- Avisos de la pantalla de la sala de espera (034 AvisosTV): la cita confirmada entra en espera con su sala; la
-- pantalla la llama. Orden de la cita de 036 (INSERT sin lista de columnas).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE AvisoTV (
    idAvisoTV int NOT NULL PRIMARY KEY,
    idAgeCita int NULL,
    idTipSala int NULL,
    EnEspera bit NOT NULL DEFAULT 0,
    HoraEnEspera nvarchar(8) NULL,
    Llamado bit NOT NULL DEFAULT 0,
    HoraLlamada nvarchar(8) NULL
)
GO
