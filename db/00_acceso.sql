-- Base de datos previa al login: servidores y bases de datos que ofrece la pantalla de entrada.
CREATE DATABASE NC_ACCESO
GO
USE NC_ACCESO
GO
CREATE TABLE CfgServidor (
    idCfgServidor int NOT NULL PRIMARY KEY,
    Nombre nvarchar(100) NOT NULL,
    Host nvarchar(100) NULL,
    Puerto nvarchar(20) NULL,
    ConInstancia bit NOT NULL DEFAULT 0,
    Predefinido bit NOT NULL DEFAULT 0
)
GO
CREATE TABLE CfgBBDD (
    idCfgBBDD int NOT NULL PRIMARY KEY,
    idCfgServidor int NOT NULL,
    NombreBBDD nvarchar(100) NOT NULL,
    Descripcion nvarchar(100) NULL,
    Predefinida bit NOT NULL DEFAULT 0
)
GO
INSERT INTO CfgServidor (idCfgServidor, Nombre, Host, Puerto, ConInstancia, Predefinido) VALUES (1, N'127.0.0.1,14333', N'127.0.0.1', N'14333', 1, 1)
INSERT INTO CfgBBDD (idCfgBBDD, idCfgServidor, NombreBBDD, Descripcion, Predefinida) VALUES (1, 1, N'NC_POLICLINICAS_CD', N'Policlínicas', 1)
GO
