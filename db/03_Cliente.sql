-- Clientes (026 ventas y cobros, 005 relaciones de la agenda).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Cliente (
    idCliente int NOT NULL PRIMARY KEY,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(100) NULL
)
GO
INSERT INTO Cliente (idCliente, Nombre, RazonSocial) VALUES (1801, N'Clínica Norte', N'Clínica Norte S.L.')
GO
