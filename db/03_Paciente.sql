-- Pacientes (051 Paciente_F_General: cabecera text_0..text_4 por posición de columna; 037/036/041/034 leen Nombre y apellidos)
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
INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2, idTipEmpresa) VALUES
(1400, N'LUCÍA', N'GARCÍA', N'LÓPEZ', 1), (1401, N'MARIO', N'PÉREZ', N'SANZ', 1)
GO
