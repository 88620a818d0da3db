-- Datos anexos del paciente (051 pestaña Anexo, txtpacanexo_0..16 = columnas 0..16; 038 vincular entidad, INSERT por posición).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PacAnexo (
    idPacAnexo int NOT NULL PRIMARY KEY,
    idPaciente int NULL,
    FecNacimiento datetime NULL,
    idResidente int NULL,
    idTipIdentificacion int NULL,
    NumIdentificador nvarchar(20) NULL,
    Letra nvarchar(2) NULL,
    Profesion nvarchar(100) NULL,
    idTipSexo int NULL,
    idTipPaciente int NULL,
    NumSS nvarchar(20) NULL,
    CIP nvarchar(20) NULL,
    Observaciones nvarchar(1000) NULL,
    idTipIva int NULL,
    idTipFormaPago int NULL,
    idCnPago int NULL,
    idTipDiaPago int NULL
)
GO
INSERT INTO PacAnexo (idPacAnexo, idPaciente, idTipIdentificacion, NumIdentificador, Letra, NumSS, CIP) VALUES (1500, 1500, 1500, N'12345678', N'Z', N'280012345678', N'CIP1500')
GO
