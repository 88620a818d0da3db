-- Datos anexos del personal: departamento (1 = fisioterapia, 038 cambiar fisio y búsqueda de fisioterapeutas).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PerAnexo (
    idPerAnexo int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    idTipDepartamento int NULL,
    idTipEstadoPersonal int NULL
)
GO
INSERT INTO PerAnexo (idPerAnexo, idPersonal, idTipDepartamento, idTipEstadoPersonal) VALUES (1500, 1500, 1, 1), (1501, 1501, 2, 1)
GO
