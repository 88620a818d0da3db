-- Proveedores (026 compras y pagos, 005 relaciones de la agenda).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Proveedor (
    idProveedor int NOT NULL PRIMARY KEY,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(100) NULL,
    idTipProveedor int NULL
)
GO
INSERT INTO Proveedor (idProveedor, Nombre, RazonSocial, idTipProveedor) VALUES (1801, N'Suministros Sur', N'Suministros Sur S.A.', 1)
GO
