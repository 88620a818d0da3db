-- Intervalos que ocupa cada tipo de cita de un médico (pestaña percfgagecita de 052; la agenda médica, 036/037,
-- lee NumIntervalosOcupar).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PerCfgAgeCita (
    idPerCfgAgeCita int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    idTipAgeCita int NULL,
    NumIntervalosOcupar int NULL
)
GO
