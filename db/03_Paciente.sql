-- Pacientes (Paciente): nombre y apellidos que leen las citas, historias, tratamientos y facturas (036, 037, 038,
-- 041, 049) y la empresa del paciente (041 TipEmpresa).
-- 051 Paciente_F_General lee su cabecera text_0..text_4 por posición de columna.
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
INSERT INTO Paciente (idPaciente, Nombre, Apellido1, Apellido2) VALUES (1500, N'ANA', N'GARCÍA', N'LÓPEZ'), (1501, N'LUIS', N'MARTÍN', N'PÉREZ')
GO
