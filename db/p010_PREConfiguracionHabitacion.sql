-- Asignación de habitación a un residente (010 frmConfiguracionHabitacion): tipos de habitación (con su precio),
-- de plaza y de dependencia (con su precio), valoraciones geriátricas, plazas concertadas, contratos y el
-- histórico de movimientos (las dos últimas con las columnas en el orden de sus INSERT sin lista de columnas;
-- 010 escribe las fechas de fin y de baja como texto, vacías mientras el movimiento sigue abierto).
-- Ejemplo: el residente 1601 entró (movimiento 5) en la plaza 1601 y tiene una valoración de grado II.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipHabitacion (
    idTipHabitacion int NOT NULL PRIMARY KEY,
    DesTipHabitacion nvarchar(100) NULL,
    PrecioHabitacion float NULL
)
GO
INSERT INTO TipHabitacion (idTipHabitacion, DesTipHabitacion, PrecioHabitacion) VALUES
(0, N'', 0), (1, N'Doble', 900), (2, N'Individual', 1200)
GO
CREATE TABLE TipPlaza (
    idTipPlaza int NOT NULL PRIMARY KEY,
    DesTipPlaza nvarchar(100) NULL
)
GO
INSERT INTO TipPlaza (idTipPlaza, DesTipPlaza) VALUES (0, N''), (1, N'Cama compartida'), (2, N'Cama individual')
GO
CREATE TABLE TipDependencia (
    idTipDependencia int NOT NULL PRIMARY KEY,
    DesTipDependencia nvarchar(100) NULL,
    Precio float NULL
)
GO
INSERT INTO TipDependencia (idTipDependencia, DesTipDependencia, Precio) VALUES
(0, N'', 0), (1, N'Grado I', 150), (2, N'Grado II', 300), (3, N'Grado III', 450)
GO
CREATE TABLE ResValoracionGeriatrica (
    idResValoracionGeriatrica int NOT NULL PRIMARY KEY,
    idResidente int NULL,
    idTipDependencia int NULL
)
GO
INSERT INTO ResValoracionGeriatrica (idResValoracionGeriatrica, idResidente, idTipDependencia) VALUES (1601, 1601, 2)
GO
CREATE TABLE CfgPlazaConcert (
    idCfgPlazaConcert int NOT NULL PRIMARY KEY,
    idResidente int NULL
)
GO
CREATE TABLE ResContrato (
    idResContrato int NOT NULL PRIMARY KEY,
    idResidente int NULL,
    idTipResContrato int NULL,
    ImpCuota float NULL,
    Activo bit NOT NULL DEFAULT 1,
    ImpExtra float NULL,
    Descuento float NULL,
    Pagado bit NOT NULL DEFAULT 0,
    Dependencia nvarchar(100) NULL,
    Habitacion nvarchar(100) NULL,
    Baja bit NOT NULL DEFAULT 0,
    ImpCuotaMasExtra float NULL
)
GO
CREATE TABLE ResHistoMovimiento (
    idResHistoMovimiento int NOT NULL PRIMARY KEY,
    idResidente int NULL,
    FecInicio datetime NULL,
    FecFin nvarchar(10) NULL,
    FecBaja nvarchar(10) NULL,
    idTipHabitacion int NULL,
    idTipResMovimiento int NULL,
    Facturado int NULL,
    idCfgPlaHabitacionPlaza int NULL,
    EsPlaza nvarchar(50) NULL,
    DescripcionHabitacion nvarchar(100) NULL,
    idTipBaja int NULL
)
GO
INSERT INTO ResHistoMovimiento (idResHistoMovimiento, idResidente, FecInicio, FecFin, FecBaja, idTipHabitacion, idTipResMovimiento, Facturado, idCfgPlaHabitacionPlaza, EsPlaza, DescripcionHabitacion, idTipBaja) VALUES
(1601, 1601, '2026-01-10', NULL, NULL, 1, 5, 0, 1601, N'PLAZA', N'Habitación 101', 0)
GO
