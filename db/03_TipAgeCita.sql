-- Tipos de cita de la agenda médica (combo tipagecita de la cita, PerCfgAgeCita, PerLeyenda.idTipCita);
-- FirmaDigital pide la firma del paciente al guardar. La fila 0 es el hueco libre.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipAgeCita (
    idTipAgeCita int NOT NULL PRIMARY KEY,
    DesTipAgeCita nvarchar(100) NULL,
    FirmaDigital bit NOT NULL DEFAULT 0
)
GO
INSERT INTO TipAgeCita (idTipAgeCita, DesTipAgeCita, FirmaDigital) VALUES
(0, N'Libre', 0), (1, N'Consulta', 0), (2, N'Revisión', 0), (3, N'Consentimiento firmado', 1)
GO
