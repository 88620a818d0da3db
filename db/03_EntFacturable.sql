-- Entidades facturables (040 EntFacturable_F_General: text_0..2 = columnas 0..2). Quien paga las citas de sus
-- pacientes: aseguradoras, mutuas, empresas. Filas de ejemplo 1700..1799.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE EntFacturable (
    idEntFacturable int NOT NULL PRIMARY KEY,
    RazonSocial nvarchar(200) NULL,
    Contacto nvarchar(200) NULL,
    idTipIva int NULL
)
GO
INSERT INTO EntFacturable (idEntFacturable, RazonSocial, Contacto) VALUES
(1700, N'PRIVADO', N''), (1701, N'MUTUA SANITARIA DEL NORTE', N'Departamento de prestaciones'), (1702, N'SEGUROS SALUD Y VIDA', N'Atención a proveedores')
GO
