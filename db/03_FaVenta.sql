-- Facturas de venta: las de la facturación de citas (041, 042: entidad facturable y paciente) y las del motor de documentos (026: cliente, su banco y domicilio).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE FaVenta (
    idFaVenta int NOT NULL PRIMARY KEY,
    NumOficial nvarchar(50) NULL,
    Fecha datetime NULL,
    idEntFacturable int NULL,
    idCliente int NULL,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(100) NULL,
    idDomicilio int NULL,
    IDCliDomicilio int NULL,
    Direccion nvarchar(150) NULL,
    Poblacion nvarchar(100) NULL,
    Provincia nvarchar(100) NULL,
    CP nvarchar(10) NULL,
    idCfgContador int NULL,
    idTipEstadoFaVenta int NOT NULL DEFAULT 0,
    idTipFormaPago int NULL,
    idCnPago int NULL,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL, BaseImponible float NULL,
    idTipIva int NULL, IvaEuros float NULL,
    RecargEquivPor float NULL, RecargEquivEur float NULL, RecargFinanPor float NULL, RecargFinanEur float NULL,
    Total float NULL,
    idTipDiaPago int NULL,
    Observaciones nvarchar(max) NULL,
    idBanco int NULL,
    idCliBanco int NULL,
    DescProPagoPor float NULL, DescProPagoEur float NULL,
    idTipIRPF int NULL, IRPFEur float NULL, TotalSinRetencion float NULL,
    Contabilizado bit NOT NULL DEFAULT 0,
    idPaciente int NULL,
    PacientePrivado bit NOT NULL DEFAULT 0
)
GO
