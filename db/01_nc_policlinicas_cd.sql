-- Base de datos de la clínica: usuarios, grupos y permisos, menú, consultas y diseños, empresa, parámetros y contadores.
CREATE DATABASE NC_POLICLINICAS_CD
GO
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Personal (
    idPersonal int NOT NULL PRIMARY KEY,
    Nombre nvarchar(50) NULL,
    Apellido1 nvarchar(50) NULL,
    Apellido2 nvarchar(50) NULL,
    idTipEstadoPersonal int NULL
)
GO
CREATE TABLE CfgUsuario (
    idCfgUsuario int NOT NULL PRIMARY KEY,
    Usuario nvarchar(50) NOT NULL,
    Password nvarchar(50) NULL,
    idPersonal int NULL,
    Email nvarchar(100) NULL
)
GO
CREATE TABLE CfgGrupo (
    idCfgGrupo int NOT NULL PRIMARY KEY,
    Nombre nvarchar(100) NULL,
    idTipDepartamento int NULL
)
GO
CREATE TABLE CfgRUsuGru (
    idCfgRUsuGru int NOT NULL PRIMARY KEY,
    idCfgGrupo int NOT NULL,
    idCfgUsuario int NOT NULL
)
GO
CREATE TABLE CfgCampo (
    idCfgCampo int NOT NULL PRIMARY KEY,
    NombreInterno nvarchar(150) NOT NULL,
    NombreExterno nvarchar(150) NULL,
    idCfgCampoPadre int NULL,
    idCfgTipoCampo int NOT NULL,
    idCfgTipoFicha int NULL,
    NombreEnsamblado nvarchar(100) NULL,
    CargaTabla bit NOT NULL DEFAULT 0,
    Orden int NOT NULL DEFAULT 0,
    Nivel int NOT NULL DEFAULT 0
)
GO
CREATE TABLE CfgRGruCam (
    idCfgRGruCam int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    idCfgGrupo int NOT NULL,
    idCfgCampo int NOT NULL,
    Crear int NOT NULL DEFAULT 0,
    Modificar int NOT NULL DEFAULT 0,
    Eliminar int NOT NULL DEFAULT 0,
    Ver int NOT NULL DEFAULT 0,
    Imprimir int NOT NULL DEFAULT 0,
    Exportar int NOT NULL DEFAULT 0
)
GO
CREATE TABLE CfgRUsuCam (
    idCfgRUsuCam int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    idCfgUsuario int NOT NULL,
    idCfgCampo int NOT NULL,
    Crear int NOT NULL DEFAULT 0,
    Modificar int NOT NULL DEFAULT 0,
    Eliminar int NOT NULL DEFAULT 0,
    Ver int NOT NULL DEFAULT 0,
    Imprimir int NOT NULL DEFAULT 0,
    Exportar int NOT NULL DEFAULT 0
)
GO
CREATE TABLE Consulta (
    idConsulta int NOT NULL PRIMARY KEY,
    idUsuario int NOT NULL,
    NombreForm nvarchar(100) NOT NULL,
    NombreConsulta nvarchar(100) NOT NULL,
    Predefinida int NOT NULL DEFAULT 0,
    TipoConsulta nvarchar(50) NULL
)
GO
CREATE TABLE ConDiseño (
    idConDiseño int NOT NULL PRIMARY KEY,
    idConsulta int NULL,
    NombreDiseño nvarchar(100) NULL,
    NombreFormulario nvarchar(100) NULL,
    NombreCaso nvarchar(100) NULL,
    idCfgUsuario int NULL,
    Predefinida bit NOT NULL DEFAULT 0,
    Diseño varbinary(max) NULL
)
GO
CREATE TABLE FormulariosAbiertos (
    idFormulariosAbiertos int NOT NULL PRIMARY KEY,
    KeyBoton nvarchar(150) NULL,
    CaptionBoton nvarchar(150) NULL,
    Icono nvarchar(255) NULL,
    idCfgUsuario int NULL
)
GO
CREATE TABLE CfgEmpresa (
    idCfgEmpresa int NOT NULL PRIMARY KEY,
    DecimalesVenta int NULL,
    DecimalesCompra int NULL
)
GO
CREATE TABLE CfgParametro (
    idCfgParametro int NOT NULL PRIMARY KEY,
    idCfgCampo int NULL,
    RefParametro nvarchar(50) NOT NULL,
    Valor nvarchar(255) NULL
)
GO
CREATE TABLE TipContador (
    idTipContador int NOT NULL PRIMARY KEY,
    DesTipContador nvarchar(100) NULL
)
GO
CREATE TABLE CfgContador (
    idCfgContador int NOT NULL PRIMARY KEY,
    Descripcion nvarchar(100) NULL,
    Prefijo nvarchar(20) NULL,
    Sufijo nvarchar(20) NULL,
    Longitud int NULL,
    Inicio int NULL,
    Activo bit NOT NULL DEFAULT 0,
    idTipContador int NULL
)
GO
CREATE TABLE CfgContCampo (
    idCfgContCampo int NOT NULL PRIMARY KEY,
    idCfgContador int NULL,
    idCfgCampo int NULL,
    NombreTabla nvarchar(150) NULL,
    Predefinido bit NOT NULL DEFAULT 0
)
GO
INSERT INTO Personal (idPersonal, Nombre, Apellido1, Apellido2, idTipEstadoPersonal) VALUES (1, N'ADMINISTRADOR', N'', N'', 1)
INSERT INTO Personal (idPersonal, Nombre, Apellido1, Apellido2, idTipEstadoPersonal) VALUES (1100, N'MARTA', N'GIL', N'RUIZ', 1)
INSERT INTO Personal (idPersonal, Nombre, Apellido1, Apellido2, idTipEstadoPersonal) VALUES (1500, N'LAURA', N'FISIO', N'RUIZ', 1), (1501, N'PEDRO', N'MÉDICO', N'SANZ', 1)
INSERT INTO CfgUsuario (idCfgUsuario, Usuario, Password, idPersonal) VALUES (1, N'ADMIN', N'ADMIN', 1)
INSERT INTO CfgGrupo (idCfgGrupo, Nombre) VALUES (1, N'ADMINISTRADORES')
INSERT INTO CfgRUsuGru (idCfgRUsuGru, idCfgGrupo, idCfgUsuario) VALUES (1, 1, 1)
INSERT INTO CfgEmpresa (idCfgEmpresa, DecimalesVenta, DecimalesCompra) VALUES (1, 2, 2)
INSERT INTO CfgParametro (idCfgParametro, RefParametro, Valor) VALUES (1, N'TRATAVANZADO', N'0')
INSERT INTO CfgParametro (idCfgParametro, RefParametro, Valor) VALUES (2, N'IMPRIMIRTICKETAGENDA', N'0')
INSERT INTO CfgParametro (idCfgParametro, RefParametro, Valor) VALUES (3, N'ACUDEPACIENTEAGENDA', N'0')
INSERT INTO CfgParametro (idCfgParametro, RefParametro, Valor) VALUES (4, N'ALTAHISTORIAHIPOCRATES', N'0')
GO
