-- Intervalos de agenda que ocupa cada tipo de cita para cada profesional (pestaña percfgagecita de 052; 037).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PerCfgAgeCita (
    idPerCfgAgeCita int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    idTipAgeCita int NULL,
    NumIntervalosOcupar int NULL
)
GO
