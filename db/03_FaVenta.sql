-- Facturas de venta: columnas 0..34 en el orden de usp_FaVenta_Insert y de los text_0..34 de 042; RazonSocial y
-- Nombre del destinatario los lee 026 (cobros).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE FaVenta (
    idFaVenta int NOT NULL PRIMARY KEY,
    NumOficial nvarchar(50) NULL,
    Fecha smalldatetime NULL,
    idEntFacturable int NULL,
    idDomicilio int NULL,
    Direccion nvarchar(200) NULL,
    Poblacion nvarchar(200) NULL,
    Provincia nvarchar(50) NULL,
    CP nvarchar(15) NULL,
    idCfgContador int NULL,
    idTipEstadoFaVenta int NULL,
    idTipFormaPago int NULL,
    idCnPago int NULL,
    SubTotal float NULL,
    DescPor float NULL,
    DescEur float NULL,
    BaseImponible float NULL,
    idTipIva int NULL,
    IvaEuros float NULL,
    RecargEquivPor float NULL,
    RecargEquivEur float NULL,
    RecargFinanPor float NULL,
    RecargFinanEur float NULL,
    Total float NULL,
    idTipDiaPago int NULL,
    Observaciones nvarchar(4000) NULL,
    idBanco int NULL,
    DescProPagoPor float NULL,
    DescProPagoEur float NULL,
    idTipIRPF int NULL,
    IRPFEur float NULL,
    TotalSinRetencion float NULL,
    Contabilizado bit NOT NULL DEFAULT 0,
    idPaciente int NULL,
    PacientePrivado bit NOT NULL DEFAULT 0,
    RazonSocial nvarchar(200) NULL,
    Nombre nvarchar(200) NULL
)
GO
