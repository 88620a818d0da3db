-- Datos anexos del paciente, pestaña pacanexo de 051 (columnas en el orden de los Tag txtpacanexo_0..16; 038 inserta con VALUES en este orden)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PacAnexo (
    idPacAnexo int NOT NULL PRIMARY KEY,
    idPaciente int NULL,
    Fecha datetime NULL,
    Edad int NULL,
    idTipIdentificacion int NULL,
    NumIdentificador nvarchar(10) NULL,
    Letra nvarchar(1) NULL,
    Letra2 nvarchar(10) NULL,
    idTipSexo int NULL,
    idTipPaciente int NULL,
    NumSS nvarchar(20) NULL,
    CIP nvarchar(20) NULL,
    Observaciones nvarchar(500) NULL,
    idTipIva int NULL,
    idTipFormaPago int NULL,
    idCnPago int NULL,
    idTipDiaPago int NULL
)
GO
INSERT INTO PacAnexo (idPacAnexo, idPaciente, Fecha, Edad, idTipIdentificacion, NumIdentificador, Letra, Letra2, idTipSexo, idTipPaciente, NumSS, CIP, Observaciones, idTipIva, idTipFormaPago, idCnPago, idTipDiaPago) VALUES
(1400, 1400, '12/03/1980', 46, 1, N'12345678', N'Z', NULL, 2, 1, N'281234567890', NULL, NULL, 0, 0, 0, 0)
GO
INSERT INTO PacAnexo (idPacAnexo, idPaciente, idTipIdentificacion, NumIdentificador, Letra, NumSS, CIP) VALUES (1500, 1500, 1, N'12345678', N'Z', N'280012345678', N'CIP1500')
GO
