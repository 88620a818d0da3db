-- Almacenes de la pantalla de acciones (003 frmEjecutarAccionAdvGrid): la lista que ofrece su botón de almacén
-- (FRMBuscar sobre Almacen WHERE activo=1) y el almacén predeterminado de un material (NEGFichas.Almacen).
-- CfgInforme y ConDiseño están en 03_CfgInforme y 01.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Almacen (
    IDAlmacen int NOT NULL PRIMARY KEY,
    NomAlmacen nvarchar(100) NULL,
    activo bit NOT NULL DEFAULT 1
)
GO
CREATE TABLE MatAlmacen (
    idMatAlmacen int NOT NULL PRIMARY KEY,
    idMaterial int NOT NULL,
    idAlmacen int NOT NULL,
    Stock float NULL DEFAULT 0,
    StockSeguridad float NULL DEFAULT 0,
    Predeterminado bit NOT NULL DEFAULT 0,
    LoteMin float NULL DEFAULT 0,
    StockNegativo bit NOT NULL DEFAULT 0
)
GO
INSERT INTO Almacen (IDAlmacen, NomAlmacen, activo) VALUES (1, N'Almacén general', 1)
GO
