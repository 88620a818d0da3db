-- Consulta (sala) asignada a cada profesional (036 frmConsulta, desde la agenda médica).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PerConsulta (
    idPerConsulta int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    idTipSala int NULL
)
GO
