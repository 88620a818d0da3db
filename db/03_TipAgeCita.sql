-- Tipos de cita de la agenda (036/037 frmCita: FirmaDigital pide la firma del paciente; 038 usa 1 consulta,
-- 2 inicio, 4 fin, 7 sesión y 11 revisión; 052 configura cuántos intervalos ocupa cada tipo). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipAgeCita (
    idTipAgeCita int NOT NULL PRIMARY KEY,
    DesTipAgeCita nvarchar(100) NULL,
    FirmaDigital bit NOT NULL DEFAULT 0
)
GO
INSERT INTO TipAgeCita (idTipAgeCita, DesTipAgeCita, FirmaDigital) VALUES
(0, N'', 0), (1, N'Consulta', 0), (2, N'Inicio', 0), (4, N'Fin', 0), (7, N'Sesión', 0), (11, N'Revisión', 0)
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de cita', N'SCHEMA', N'dbo', N'TABLE', N'TipAgeCita'
GO
