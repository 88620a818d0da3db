-- Residentes de la residencia (010 anota su último movimiento; 020 lee el nombre). Fila de ejemplo 1601.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Residente (
    idResidente int NOT NULL PRIMARY KEY,
    Nombre nvarchar(50) NULL,
    Apellido1 nvarchar(50) NULL,
    Apellido2 nvarchar(50) NULL,
    Movimiento nvarchar(100) NULL
)
GO
INSERT INTO Residente (idResidente, Nombre, Apellido1, Apellido2, Movimiento) VALUES
(1601, N'ANTONIO', N'PÉREZ', N'LÓPEZ', N'ESTANCIA PERMANENTE RESIDENCIA')
GO
