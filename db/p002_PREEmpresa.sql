-- Empresa (002 Empresa_F_General sobre FormFicha, desde la tabla del menú opEmpresa_T_General; sólo puede haber
-- una): la cabecera (text_0..2), sus tablas de relación (columnas en el orden de los Tag txt<tabla>_<n>; EmpBanco,
-- que lee también la facturación, está en 03_EmpBanco.sql), la empresa de ejemplo, la consulta predefinida del
-- usuario 1 (Empresa_T_General_Todos, con el id en la primera columna) y la rejilla de cada pestaña
-- (Empresa_<tabla>: las columnas de la tabla y, por cada combo, la descripción Des<Tip>).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Empresa (
    idEmpresa int NOT NULL PRIMARY KEY,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(200) NULL
)
GO
CREATE TABLE EmpAnexo (
    idEmpAnexo int NOT NULL PRIMARY KEY,
    idEmpresa int NULL,
    CIF nvarchar(20) NULL,
    DatosRegistro nvarchar(500) NULL,
    EAN nvarchar(20) NULL,
    DecimalesVenta int NULL,
    DecimalesCompra int NULL,
    CambioEstadoVentas bit NOT NULL DEFAULT 0,
    CambioEstadoCompras bit NOT NULL DEFAULT 0
)
GO
CREATE TABLE EmpDireccion (
    idEmpDireccion int NOT NULL PRIMARY KEY,
    idEmpresa int NULL,
    Direccion nvarchar(200) NULL,
    Poblacion nvarchar(100) NULL,
    CP nvarchar(15) NULL,
    idTipProvincia int NULL,
    Predeterminado bit NOT NULL DEFAULT 0,
    ApdoCorreos nvarchar(20) NULL,
    idTipDomicilio int NULL
)
GO
CREATE TABLE EmpContacto (
    idEmpContacto int NOT NULL PRIMARY KEY,
    idEmpresa int NULL,
    idTipContacto int NULL,
    Valor nvarchar(200) NULL,
    Observaciones nvarchar(500) NULL,
    Predeterminado bit NOT NULL DEFAULT 0
)
GO
CREATE TABLE EmpSede (
    idEmpSede int NOT NULL PRIMARY KEY,
    idEmpresa int NULL,
    Nombre nvarchar(100) NULL,
    BBDDDatos nvarchar(100) NULL,
    BBDDSeguridad nvarchar(100) NULL,
    IP nvarchar(50) NULL,
    Central bit NOT NULL DEFAULT 0,
    BBDDLocal bit NOT NULL DEFAULT 0
)
GO
CREATE TABLE EmpLogo (
    idEmpLogo int NOT NULL PRIMARY KEY,
    idEmpresa int NULL,
    Ruta nvarchar(500) NULL,
    Predeterminado bit NOT NULL DEFAULT 0
)
GO
CREATE TABLE EmpContabilidad (
    idEmpContabilidad int NOT NULL PRIMARY KEY,
    idEmpresa int NULL,
    RutaContabilidad nvarchar(500) NULL,
    CCVentas nvarchar(20) NULL,
    DesCCVentas nvarchar(100) NULL,
    CCCompras nvarchar(20) NULL,
    DesCCCompras nvarchar(100) NULL,
    RutaCuaderno19 nvarchar(500) NULL,
    CCCliente nvarchar(20) NULL,
    DesCCCliente nvarchar(100) NULL,
    CCProveedor nvarchar(20) NULL,
    DesCCProveedor nvarchar(100) NULL
)
GO
INSERT INTO Empresa (idEmpresa, Nombre, RazonSocial) VALUES (1, N'NovaClinic Policlínicas', N'Policlínicas NovaClinic, S.L.')
GO
INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta, Predefinida) VALUES (512, 1, N'Empresa_T_General', N'Todos', 1)
GO
CREATE PROCEDURE Empresa_T_General_Todos
AS
SELECT Empresa.idEmpresa, Empresa.Nombre, Empresa.RazonSocial FROM Empresa ORDER BY Empresa.idEmpresa
GO
CREATE PROCEDURE Empresa_empanexo
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EmpAnexo.*
FROM EmpAnexo
WHERE EmpAnexo.idEmpresa = @opcional
ORDER BY EmpAnexo.idEmpAnexo
GO
CREATE PROCEDURE Empresa_empbanco
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EmpBanco.*, TipBanco.DesTipBanco
FROM EmpBanco LEFT OUTER JOIN TipBanco ON EmpBanco.idTipBanco = TipBanco.idTipBanco
WHERE EmpBanco.idEmpresa = @opcional
ORDER BY EmpBanco.idEmpBanco
GO
CREATE PROCEDURE Empresa_empdireccion
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EmpDireccion.*, TipProvincia.DesTipProvincia, TipDomicilio.DesTipDomicilio
FROM EmpDireccion LEFT OUTER JOIN TipProvincia ON EmpDireccion.idTipProvincia = TipProvincia.idTipProvincia LEFT OUTER JOIN TipDomicilio ON EmpDireccion.idTipDomicilio = TipDomicilio.idTipDomicilio
WHERE EmpDireccion.idEmpresa = @opcional
ORDER BY EmpDireccion.idEmpDireccion
GO
CREATE PROCEDURE Empresa_empcontacto
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EmpContacto.*, TipContacto.DesTipContacto
FROM EmpContacto LEFT OUTER JOIN TipContacto ON EmpContacto.idTipContacto = TipContacto.idTipContacto
WHERE EmpContacto.idEmpresa = @opcional
ORDER BY EmpContacto.idEmpContacto
GO
CREATE PROCEDURE Empresa_empsede
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EmpSede.*
FROM EmpSede
WHERE EmpSede.idEmpresa = @opcional
ORDER BY EmpSede.idEmpSede
GO
CREATE PROCEDURE Empresa_emplogo
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EmpLogo.*
FROM EmpLogo
WHERE EmpLogo.idEmpresa = @opcional
ORDER BY EmpLogo.idEmpLogo
GO
CREATE PROCEDURE Empresa_empcontabilidad
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EmpContabilidad.*
FROM EmpContabilidad
WHERE EmpContabilidad.idEmpresa = @opcional
ORDER BY EmpContabilidad.idEmpContabilidad
GO
-- Las tablas de relación de las pestañas de la ficha cuelgan de Empresa: al borrar el registro se borran sus filas.
ALTER TABLE EmpAnexo ADD CONSTRAINT FK_EmpAnexo_Empresa FOREIGN KEY (idEmpresa) REFERENCES Empresa (idEmpresa) ON DELETE CASCADE
ALTER TABLE EmpBanco ADD CONSTRAINT FK_EmpBanco_Empresa FOREIGN KEY (idEmpresa) REFERENCES Empresa (idEmpresa) ON DELETE CASCADE
ALTER TABLE EmpDireccion ADD CONSTRAINT FK_EmpDireccion_Empresa FOREIGN KEY (idEmpresa) REFERENCES Empresa (idEmpresa) ON DELETE CASCADE
ALTER TABLE EmpContacto ADD CONSTRAINT FK_EmpContacto_Empresa FOREIGN KEY (idEmpresa) REFERENCES Empresa (idEmpresa) ON DELETE CASCADE
ALTER TABLE EmpSede ADD CONSTRAINT FK_EmpSede_Empresa FOREIGN KEY (idEmpresa) REFERENCES Empresa (idEmpresa) ON DELETE CASCADE
ALTER TABLE EmpLogo ADD CONSTRAINT FK_EmpLogo_Empresa FOREIGN KEY (idEmpresa) REFERENCES Empresa (idEmpresa) ON DELETE CASCADE
ALTER TABLE EmpContabilidad ADD CONSTRAINT FK_EmpContabilidad_Empresa FOREIGN KEY (idEmpresa) REFERENCES Empresa (idEmpresa) ON DELETE CASCADE
GO
