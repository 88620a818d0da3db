-- Proveedores: la agenda (005) lista los de cada entrada; compras (026) y empresa (002) los leen por id,
-- Nombre y RazonSocial.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Proveedor (
    idProveedor int NOT NULL PRIMARY KEY,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(150) NULL
)
GO
