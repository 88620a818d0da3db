-- Materiales (NEGFichas.Almacen: gestión de stock, precios).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Material (
    idMaterial int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(150) NULL,
    Precio float NULL,
    idTipIva int NULL,
    GestionStock bit NOT NULL DEFAULT 0
)
GO
INSERT INTO Material (idMaterial, Descripcion, Precio, idTipIva, GestionStock) VALUES (1801, N'Muletas', 30, 4, 1), (1802, N'Collarín', 12.5, 4, 1)
GO
