-- Historias clínicas (049: cabecera Text_0..Text_10 por posición de columna; 037 la da de alta desde el paciente con idHistoriaClinica = idPaciente)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HistoriaClinica (
    idHistoriaClinica int NOT NULL PRIMARY KEY,
    idPaciente int NULL,
    Nombre nvarchar(50) NULL,
    Apellido1 nvarchar(50) NULL,
    Apellido2 nvarchar(50) NULL,
    NumHistoria int NULL,
    NumSegSocial nvarchar(20) NULL,
    DNI nvarchar(12) NULL,
    Habitacion nvarchar(50) NULL,
    Sexo nvarchar(20) NULL,
    FechaNacimiento nvarchar(10) NULL,
    PrefijoNumHistoria nvarchar(5) NULL,
    idResidente int NULL
)
GO
INSERT INTO HistoriaClinica (idHistoriaClinica, Nombre, Apellido1, Apellido2, idPaciente, NumHistoria, idResidente) VALUES (1400, N'LUCÍA', N'GARCÍA', N'LÓPEZ', 1400, 1400, 1400)
GO
INSERT INTO HistoriaClinica (idHistoriaClinica, Nombre, Apellido1, Apellido2, idPaciente, NumHistoria) VALUES (1500, N'ANA', N'GARCÍA', N'LÓPEZ', 1500, 1500)
GO
