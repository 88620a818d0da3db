-- Pacientes (051 ficha de paciente, 038 alta en línea y búsquedas, agenda). Filas de ejemplo 1500..1599 (038).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Paciente (
    idPaciente int NOT NULL PRIMARY KEY,
    Nombre nvarchar(50) NULL,
    Apellido1 nvarchar(50) NULL,
    Apellido2 nvarchar(50) NULL,
    idTipEmpresa int NULL
)
GO
INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES (1500, N'ANA', N'GARCÍA', N'LÓPEZ'), (1501, N'LUIS', N'MARTÍN', N'PÉREZ')
GO
