-- Pacientes (Paciente): nombre y apellidos que leen las citas, historias, tratamientos y facturas (036, 037, 038,
-- 041, 049) y la empresa del paciente (041 TipEmpresa).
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
