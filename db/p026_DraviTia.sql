-- Motor de documentos (026 DraviTia, 013/035 borrado): presupuestos, pedidos, albaranes y facturas de compra,
-- préstamos y su seguimiento, vínculos de proyecto (RlPryPre), estados por descripción (tipEstado*), pagos
-- (GstPago), proveedores, domicilios y bancos de cliente, periodos de las condiciones de pago y unos documentos
-- de ejemplo para los ejemplos del README. Las fechas son texto dd/mm/aaaa, como las escribe el código.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Presupuesto (
    idPresupuesto int NOT NULL PRIMARY KEY,
    NumOficial nvarchar(50) NULL,
    Fecha datetime NULL,
    idCliente int NULL,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(100) NULL,
    idCnPago int NULL,
    idTipFormaPago int NULL,
    idTipEstadoPresupuesto int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL, BaseImponible float NULL,
    idTipIva int NULL, IvaEuros float NULL,
    RecargEquivPor float NULL, RecargEquivEur float NULL, RecargFinanPor float NULL, RecargFinanEur float NULL,
    Total float NULL,
    idCfgContador int NULL,
    DescProPagoPor float NULL, DescProPagoEur float NULL,
    idCliBanco int NULL,
    IDCliDomicilio int NULL, Direccion nvarchar(150) NULL, Poblacion nvarchar(100) NULL, Provincia nvarchar(100) NULL, CP nvarchar(10) NULL,
    idTipDiaPago int NULL
)
GO
CREATE TABLE PreLinea (
    idPreLinea int NOT NULL PRIMARY KEY,
    idPresupuesto int NOT NULL,
    Orden int NULL,
    idMaterial int NULL,
    idCntFacturable int NULL,
    DesLinea nvarchar(255) NULL,
    Cantidad float NULL,
    PreUni float NULL,
    idTipEstadoPreLinea int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL,
    idTipIva int NULL, IVAEuros float NULL, Total float NULL,
    Observaciones nvarchar(max) NULL,
    NombreTarifa nvarchar(100) NULL,
    SeguimientoPrecio nvarchar(100) NULL,
    idAlmacen int NULL,
    idTipEstadoStock int NULL,
    CantServida float NULL, CantPteServir float NULL, CantPedida float NULL, CantPtePedir float NULL
)
GO
CREATE TABLE TipEstadoPresupuesto (
    idTipEstadoPresupuesto int NOT NULL PRIMARY KEY,
    DesTipEstadoPresupuesto nvarchar(50) NULL
)
GO
INSERT INTO TipEstadoPresupuesto (idTipEstadoPresupuesto, DesTipEstadoPresupuesto) VALUES (0, N'PENDIENTE'), (1, N'ACEPTADO'), (3, N'PEDIDO'), (4, N'PARCIALMENTE FACTURADO')
GO
CREATE TABLE TipEstadoPreLinea (
    idTipEstadoPreLinea int NOT NULL PRIMARY KEY,
    DesTipEstadoPreLinea nvarchar(50) NULL
)
GO
INSERT INTO TipEstadoPreLinea (idTipEstadoPreLinea, DesTipEstadoPreLinea) VALUES (0, N'PENDIENTE'), (1, N'PEDIDO'), (3, N'PARCIALMENTE PEDIDO')
GO
CREATE TABLE PedVenta (
    idPedVenta int NOT NULL PRIMARY KEY,
    NumOficial nvarchar(50) NULL,
    Fecha datetime NULL,
    idCliente int NULL,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(100) NULL,
    idCnPago int NULL,
    idTipFormaPago int NULL,
    idTipEstadoPedVenta int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL, BaseImponible float NULL,
    idTipIva int NULL, IvaEuros float NULL,
    RecargEquivPor float NULL, RecargEquivEur float NULL, RecargFinanPor float NULL, RecargFinanEur float NULL,
    Total float NULL,
    idCfgContador int NULL,
    DescProPagoPor float NULL, DescProPagoEur float NULL,
    idCliBanco int NULL,
    IDCliDomicilio int NULL, Direccion nvarchar(150) NULL, Poblacion nvarchar(100) NULL, Provincia nvarchar(100) NULL, CP nvarchar(10) NULL,
    idTipDiaPago int NULL
)
GO
CREATE TABLE PedVentaLinea (
    idPedVentaLinea int NOT NULL PRIMARY KEY,
    idPedVenta int NOT NULL,
    Orden int NULL,
    idMaterial int NULL,
    idCntFacturable int NULL,
    DesLinea nvarchar(255) NULL,
    Cantidad float NULL,
    PreUni float NULL,
    idTipEstadoPedVentaLinea int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL,
    idTipIva int NULL, IVAEuros float NULL, Total float NULL,
    Observaciones nvarchar(max) NULL,
    idPreLinea int NULL,
    NombreTarifa nvarchar(100) NULL,
    SeguimientoPrecio nvarchar(100) NULL,
    idAlmacen int NULL,
    idTipEstadoStock int NULL,
    CantServida float NULL, CantPteServir float NULL, CantPedida float NULL, CantPtePedir float NULL
)
GO
CREATE TABLE TipEstadoPedVenta (
    idTipEstadoPedVenta int NOT NULL PRIMARY KEY,
    DesTipEstadoPedVenta nvarchar(50) NULL
)
GO
INSERT INTO TipEstadoPedVenta (idTipEstadoPedVenta, DesTipEstadoPedVenta) VALUES (0, N'NO PEDIDO'), (1, N'PARCIALMENTE PEDIDO'), (2, N'SERVIDO')
GO
CREATE TABLE TipEstadoPedVentaLinea (
    idTipEstadoPedVentaLinea int NOT NULL PRIMARY KEY,
    DesTipEstadoPedVentaLinea nvarchar(50) NULL
)
GO
INSERT INTO TipEstadoPedVentaLinea (idTipEstadoPedVentaLinea, DesTipEstadoPedVentaLinea) VALUES (0, N'PENDIENTE'), (1, N'PARCIALMENTE SERVIDO'), (2, N'SERVIDO')
GO
CREATE TABLE AlVenta (
    idAlVenta int NOT NULL PRIMARY KEY,
    NumOficial nvarchar(50) NULL,
    Fecha datetime NULL,
    idCliente int NULL,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(100) NULL,
    idCnPago int NULL,
    idTipFormaPago int NULL,
    idTipEstadoAlVenta int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL, BaseImponible float NULL,
    idTipIva int NULL, IvaEuros float NULL,
    RecargEquivPor float NULL, RecargEquivEur float NULL, RecargFinanPor float NULL, RecargFinanEur float NULL,
    Total float NULL,
    idCfgContador int NULL,
    DescProPagoPor float NULL, DescProPagoEur float NULL,
    idCliBanco int NULL,
    IDCliDomicilio int NULL, Direccion nvarchar(150) NULL, Poblacion nvarchar(100) NULL, Provincia nvarchar(100) NULL, CP nvarchar(10) NULL,
    idTipDiaPago int NULL
)
GO
CREATE TABLE AlVentaLin (
    idAlVentaLin int NOT NULL PRIMARY KEY,
    idAlVenta int NOT NULL,
    Orden int NULL,
    idMaterial int NULL,
    idCntFacturable int NULL,
    DesLinea nvarchar(255) NULL,
    Cantidad float NULL,
    PreUni float NULL,
    idTipEstadoAlVentaLin int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL,
    idTipIva int NULL, IVAEuros float NULL, Total float NULL,
    Observaciones nvarchar(max) NULL,
    idPedVentaLinea int NULL,
    idPrsLinea int NULL,
    NombreTarifa nvarchar(100) NULL,
    SeguimientoPrecio nvarchar(100) NULL,
    idAlmacen int NULL,
    idTipEstadoStock int NULL,
    CantServida float NULL, CantPteServir float NULL, CantPedida float NULL, CantPtePedir float NULL
)
GO
CREATE TABLE TipEstadoAlVenta (
    idTipEstadoAlVenta int NOT NULL PRIMARY KEY,
    DesTipEstadoAlVenta nvarchar(50) NULL
)
GO
INSERT INTO TipEstadoAlVenta (idTipEstadoAlVenta, DesTipEstadoAlVenta) VALUES (0, N'NO FACTURADO'), (1, N'PARCIALMENTE FACTURADO'), (2, N'FACTURADO')
GO
CREATE TABLE TipEstadoAlVentaLin (
    idTipEstadoAlVentaLin int NOT NULL PRIMARY KEY,
    DesTipEstadoAlVentaLin nvarchar(50) NULL
)
GO
INSERT INTO TipEstadoAlVentaLin (idTipEstadoAlVentaLin, DesTipEstadoAlVentaLin) VALUES (0, N'PENDIENTE'), (1, N'FACTURADO')
GO
CREATE TABLE PedCompra (
    idPedCompra int NOT NULL PRIMARY KEY,
    NumOficial nvarchar(50) NULL,
    FechaPedido datetime NULL,
    idProveedor int NULL,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(100) NULL,
    idCnPago int NULL,
    idTipFormaPago int NULL,
    idTipEstadoPedCompra int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL, BaseImponible float NULL,
    idTipIva int NULL, IvaEuros float NULL,
    RecargEquivPor float NULL, RecargEquivEur float NULL, RecargFinanPor float NULL, RecargFinanEur float NULL,
    Total float NULL,
    idCfgContador int NULL,
    DescProPagoPor float NULL, DescProPagoEur float NULL,
    idTipProveedor int NULL, idTipFactura int NULL,
    idTipDiaPago int NULL
)
GO
CREATE TABLE PedCompraLinea (
    idPedCompraLinea int NOT NULL PRIMARY KEY,
    idPedCompra int NOT NULL,
    Orden int NULL,
    idMaterial int NULL,
    idCntFacturable int NULL,
    DesLinea nvarchar(255) NULL,
    Cantidad float NULL,
    PreUni float NULL,
    idTipEstadoPedCompraLinea int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL,
    idTipIva int NULL, IVAEuros float NULL, Total float NULL,
    Observaciones nvarchar(max) NULL,
    idPedVentaLinea int NULL,
    NombreTarifa nvarchar(100) NULL,
    SeguimientoPrecio nvarchar(100) NULL,
    idAlmacen int NULL,
    idTipEstadoStock int NULL,
    CantServida float NULL, CantPteServir float NULL, CantPedida float NULL, CantPtePedir float NULL
)
GO
CREATE TABLE TipEstadoPedCompra (
    idTipEstadoPedCompra int NOT NULL PRIMARY KEY,
    DesTipEstadoPedCompra nvarchar(50) NULL
)
GO
INSERT INTO TipEstadoPedCompra (idTipEstadoPedCompra, DesTipEstadoPedCompra) VALUES (0, N'NO SERVIDO'), (1, N'PARCIALMENTE SERVIDO'), (2, N'SERVIDO')
GO
CREATE TABLE TipEstadoPedCompraLinea (
    idTipEstadoPedCompraLinea int NOT NULL PRIMARY KEY,
    DesTipEstadoPedCompraLinea nvarchar(50) NULL
)
GO
INSERT INTO TipEstadoPedCompraLinea (idTipEstadoPedCompraLinea, DesTipEstadoPedCompraLinea) VALUES (0, N'PENDIENTE'), (1, N'PARCIALMENTE SERVIDO'), (2, N'SERVIDO')
GO
CREATE TABLE AlCompraCab (
    idAlCompraCab int NOT NULL PRIMARY KEY,
    NumOficial nvarchar(50) NULL,
    Fecha datetime NULL,
    idProveedor int NULL,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(100) NULL,
    idCnPago int NULL,
    idTipFormaPago int NULL,
    idTipEstadoAlCompraCab int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL, BaseImponible float NULL,
    idTipIva int NULL, IvaEuros float NULL,
    RecargEquivPor float NULL, RecargEquivEur float NULL, RecargFinanPor float NULL, RecargFinanEur float NULL,
    Total float NULL,
    idCfgContador int NULL,
    DescProPagoPor float NULL, DescProPagoEur float NULL,
    idTipProveedor int NULL, idTipFactura int NULL,
    idTipDiaPago int NULL
)
GO
CREATE TABLE AlCompraLin (
    idAlCompraLin int NOT NULL PRIMARY KEY,
    idAlCompraCab int NOT NULL,
    Orden int NULL,
    idMaterial int NULL,
    idCntFacturable int NULL,
    DesLinea nvarchar(255) NULL,
    Cantidad float NULL,
    PreUni float NULL,
    idTipEstadoAlCompraLin int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL,
    idTipIva int NULL, IVAEuros float NULL, Total float NULL,
    Observaciones nvarchar(max) NULL,
    idPedCompraLinea int NULL,
    NombreTarifa nvarchar(100) NULL,
    SeguimientoPrecio nvarchar(100) NULL,
    idAlmacen int NULL,
    idTipEstadoStock int NULL,
    CantServida float NULL, CantPteServir float NULL, CantPedida float NULL, CantPtePedir float NULL
)
GO
CREATE TABLE TipEstadoAlCompraCab (
    idTipEstadoAlCompraCab int NOT NULL PRIMARY KEY,
    DesTipEstadoAlCompraCab nvarchar(50) NULL
)
GO
INSERT INTO TipEstadoAlCompraCab (idTipEstadoAlCompraCab, DesTipEstadoAlCompraCab) VALUES (0, N'NO FACTURADO'), (1, N'PARCIALMENTE FACTURADO'), (2, N'FACTURADO')
GO
CREATE TABLE TipEstadoAlCompraLin (
    idTipEstadoAlCompraLin int NOT NULL PRIMARY KEY,
    DesTipEstadoAlCompraLin nvarchar(50) NULL
)
GO
INSERT INTO TipEstadoAlCompraLin (idTipEstadoAlCompraLin, DesTipEstadoAlCompraLin) VALUES (0, N'PENDIENTE'), (1, N'FACTURADO')
GO
CREATE TABLE FaCompra (
    idFaCompra int NOT NULL PRIMARY KEY,
    NumOficial nvarchar(50) NULL,
    Fecha datetime NULL,
    idProveedor int NULL,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(100) NULL,
    idCnPago int NULL,
    idTipFormaPago int NULL,
    idTipEstadoFaCompra int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL, BaseImponible float NULL,
    idTipIva int NULL, IvaEuros float NULL,
    RecargEquivPor float NULL, RecargEquivEur float NULL, RecargFinanPor float NULL, RecargFinanEur float NULL,
    Total float NULL,
    idCfgContador int NULL,
    DescProPagoPor float NULL, DescProPagoEur float NULL,
    idTipProveedor int NULL, idTipFactura int NULL,
    idTipDiaPago int NULL
)
GO
CREATE TABLE FaCompraLin (
    idFaCompraLin int NOT NULL PRIMARY KEY,
    idFaCompra int NOT NULL,
    Orden int NULL,
    idMaterial int NULL,
    idCntFacturable int NULL,
    DesLinea nvarchar(255) NULL,
    Cantidad float NULL,
    PreUni float NULL,
    idTipEstadoFaCompraLin int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL,
    idTipIva int NULL, IVAEuros float NULL, Total float NULL,
    Observaciones nvarchar(max) NULL,
    idAlCompraLin int NULL,
    NombreTarifa nvarchar(100) NULL,
    SeguimientoPrecio nvarchar(100) NULL,
    idAlmacen int NULL,
    idTipEstadoStock int NULL,
    CantServida float NULL, CantPteServir float NULL, CantPedida float NULL, CantPtePedir float NULL
)
GO
CREATE TABLE Prestamo (
    idPrestamo int NOT NULL PRIMARY KEY,
    NumOficial nvarchar(50) NULL,
    Fecha datetime NULL,
    idCliente int NULL,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(100) NULL,
    idCnPago int NULL,
    idTipFormaPago int NULL,
    idTipEstadoPrestamo int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL, BaseImponible float NULL,
    idTipIva int NULL, IvaEuros float NULL,
    RecargEquivPor float NULL, RecargEquivEur float NULL, RecargFinanPor float NULL, RecargFinanEur float NULL,
    Total float NULL,
    idCfgContador int NULL,
    DescProPagoPor float NULL, DescProPagoEur float NULL,
    idCliBanco int NULL
)
GO
CREATE TABLE PrsLinea (
    idPrsLinea int NOT NULL PRIMARY KEY,
    idPrestamo int NOT NULL,
    Orden int NULL,
    idMaterial int NULL,
    idCntFacturable int NULL,
    DesLinea nvarchar(255) NULL,
    Cantidad float NULL,
    PreUni float NULL,
    idTipEstadoPrsLinea int NOT NULL DEFAULT 0,
    SubTotal float NULL, DescPor float NULL, DescEur float NULL,
    idTipIva int NULL, IVAEuros float NULL, Total float NULL,
    Observaciones nvarchar(max) NULL,
    NombreTarifa nvarchar(100) NULL,
    SeguimientoPrecio nvarchar(100) NULL,
    idAlmacen int NULL,
    idTipEstadoStock int NULL,
    CantServida float NULL, CantPteServir float NULL
)
GO
-- Seguimiento de cada línea prestada (InsertarSeguimiento escribe sin lista de columnas, en este orden).
CREATE TABLE PrsSeguimiento (
    idPrsSeguimiento int NOT NULL PRIMARY KEY,
    idPrsLineaOri int NULL,
    idPrsLineaDest int NULL,
    idAlVentaLin int NULL,
    Destino nvarchar(50) NULL,
    Cantidad float NULL
)
GO
CREATE TABLE RlPryPre (
    idRlPryPre int NOT NULL PRIMARY KEY,
    idPedVentaLinea int NULL,
    idAlVentaLin int NULL,
    idFaVentaLin int NULL,
    idPedCompraLinea int NULL,
    idAlCompraLin int NULL,
    idFaCompraLin int NULL
)
GO
CREATE TABLE GstPago (
    idGstPago int NOT NULL PRIMARY KEY,
    idFaCompra int NULL,
    FechaFactura datetime NULL,
    FechaVencimiento datetime NULL,
    idProveedor int NULL,
    Nombre nvarchar(100) NULL,
    RazonSocial nvarchar(100) NULL,
    idProBanco int NULL,
    BancoProveedor nvarchar(100) NULL,
    idCfgBanco int NULL,
    idTipSituacionPago int NULL,
    Importe float NULL,
    idTipFormaPago int NULL,
    NumFactura nvarchar(50) NULL,
    ImporteFactura float NULL
)
GO
-- Agrupación de documentos de un cliente o proveedor: 0 uno nuevo por documento de origen, 1 uno por cliente.
CREATE TABLE TipAgrupacion (
    idTipAgrupacion int NOT NULL PRIMARY KEY,
    DesTipAgrupacion nvarchar(50) NULL
)
GO
INSERT INTO TipAgrupacion (idTipAgrupacion, DesTipAgrupacion) VALUES (0, N'Por documento'), (1, N'Por cliente')
GO
CREATE TABLE ProAnexo (
    idProAnexo int NOT NULL PRIMARY KEY,
    idProveedor int NOT NULL,
    idTipAgrupacion int NULL,
    idTipDiaPago int NULL,
    idCnPago int NULL,
    idTipFormaPago int NULL,
    idTipIva int NULL,
    Descuento float NULL
)
GO
CREATE TABLE ProBanco (
    idProBanco int NOT NULL PRIMARY KEY,
    idProveedor int NOT NULL,
    idTipBanco int NULL,
    Predeterminado bit NOT NULL DEFAULT 0
)
GO
-- Precio y descuento de cada material en cada proveedor (Financiero.PrecioProveedor).
CREATE TABLE RlMatPro (
    idRlMatPro int NOT NULL PRIMARY KEY,
    idMaterial int NOT NULL,
    idProveedor int NOT NULL,
    Precio float NULL,
    Descuento float NULL
)
GO
CREATE TABLE TipDomicilioCliente (
    idTipDomicilioCliente int NOT NULL PRIMARY KEY,
    DesTipDomicilioCliente nvarchar(50) NULL
)
GO
INSERT INTO TipDomicilioCliente (idTipDomicilioCliente, DesTipDomicilioCliente) VALUES (1, N'Fiscal'), (4, N'Facturación')
GO
CREATE TABLE CliDomicilio (
    IDCliDomicilio int NOT NULL PRIMARY KEY,
    idCliente int NOT NULL,
    idTipDomicilioCliente int NULL,
    Direccion nvarchar(150) NULL,
    Poblacion nvarchar(100) NULL,
    CP nvarchar(10) NULL,
    idTipProvincia int NULL,
    Predeterminado bit NOT NULL DEFAULT 0
)
GO
-- Unidades de los periodos de las condiciones de pago: 1 días, 2 meses (GestionFacturas.CalcularFechaVencimiento).
CREATE TABLE TipPeriodo (
    idTipPeriodo int NOT NULL PRIMARY KEY,
    DesTipPeriodo nvarchar(50) NULL
)
GO
INSERT INTO TipPeriodo (idTipPeriodo, DesTipPeriodo) VALUES (1, N'Días'), (2, N'Meses')
GO
-- Periodos de cada condición de pago: un cobro o pago por periodo, Porcentaje del total a Periodo días o meses.
CREATE TABLE CnPPeriodo (
    idCnPPeriodo int NOT NULL PRIMARY KEY,
    idCnPago int NOT NULL,
    Periodo float NULL,
    idTipPeriodo int NULL,
    Porcentaje float NULL
)
GO
-- Contadores de la serie general: el documento nuevo toma el contador del destino (CfgContCampo.idCfgCampo =
-- idCfgCampoDest: 2601 albaranes de venta, 2602 facturas de venta, 2603 albaranes de compra) del mismo tipo
-- que el contador del documento de origen.
INSERT INTO TipContador (idTipContador, DesTipContador) VALUES (1801, N'Serie general')
GO
INSERT INTO CfgContador (idCfgContador, Descripcion, Prefijo, Sufijo, Longitud, Inicio, Activo, idTipContador) VALUES
(1801, N'Pedidos de venta', N'PV', N'', 6, 1, 1, 1801),
(1802, N'Albaranes de venta', N'AV', N'', 6, 1, 1, 1801),
(1803, N'Facturas de venta (documentos)', N'FD', N'', 6, 1, 1, 1801),
(1804, N'Pedidos de compra', N'PC', N'', 6, 1, 1, 1801),
(1805, N'Préstamos', N'PR', N'', 6, 1, 1, 1801),
(1806, N'Albaranes de compra', N'AC', N'', 6, 1, 1, 1801)
GO
INSERT INTO CfgContCampo (idCfgContCampo, idCfgContador, idCfgCampo, NombreTabla, Predefinido) VALUES
(1801, 1802, 2601, N'Albaranes de venta', 1),
(1802, 1803, 2602, N'Facturas de venta', 1),
(1803, 1806, 2603, N'Albaranes de compra', 1)
GO
-- Documentos de ejemplo (README): un pedido de venta de dos líneas, un préstamo de muletas con gestión de
-- stock en el almacén general, una factura de compra, la condición de pago a 30 y 60 días (50 % cada una).
INSERT INTO CnPPeriodo (idCnPPeriodo, idCnPago, Periodo, idTipPeriodo, Porcentaje) VALUES (1801, 1801, 30, 1, 50), (1802, 1801, 60, 1, 50)
GO
INSERT INTO ProAnexo (idProAnexo, idProveedor, idTipAgrupacion, idTipDiaPago, idCnPago, idTipFormaPago, idTipIva, Descuento) VALUES (1801, 1801, 0, 5, 1801, 1, 4, 0)
GO
INSERT INTO RlMatPro (idRlMatPro, idMaterial, idProveedor, Precio, Descuento) VALUES (1801, 1802, 1801, 8, 0)
GO
INSERT INTO ProBanco (idProBanco, idProveedor, idTipBanco, Predeterminado) VALUES (1801, 1801, 1801, 1)
GO
INSERT INTO CliDomicilio (IDCliDomicilio, idCliente, idTipDomicilioCliente, Direccion, Poblacion, CP, idTipProvincia, Predeterminado) VALUES (1801, 1801, 4, N'Calle Mayor 1', N'Valencia', N'46001', 46, 1)
GO
INSERT INTO MatAlmacen (idMatAlmacen, idMaterial, idAlmacen, Stock, Predeterminado, StockNegativo) VALUES (1801, 1801, 1, 10, 1, 0), (1802, 1802, 1, 20, 1, 0)
GO
INSERT INTO PedVenta (idPedVenta, NumOficial, Fecha, idCliente, Nombre, RazonSocial, idCnPago, idTipFormaPago, idTipEstadoPedVenta,
    SubTotal, DescPor, DescEur, BaseImponible, idTipIva, IvaEuros, RecargEquivPor, RecargEquivEur, RecargFinanPor, RecargFinanEur,
    Total, idCfgContador, DescProPagoPor, DescProPagoEur, idCliBanco)
VALUES (1801, N'PV000001', '01/12/2026', 1801, N'Clínica Norte', N'Clínica Norte S.L.', 1801, 1, 0, 110, 0, 0, 110, 4, 23.1, 0, 0, 0, 0, 133.1, 1801, 0, 0, 1801)
GO
INSERT INTO PedVentaLinea (idPedVentaLinea, idPedVenta, Orden, idMaterial, idCntFacturable, DesLinea, Cantidad, PreUni, idTipEstadoPedVentaLinea,
    SubTotal, DescPor, DescEur, idTipIva, IVAEuros, Total, idAlmacen, CantServida, CantPteServir, CantPedida, CantPtePedir) VALUES
(1801, 1801, 1, 1802, 0, N'Collarín', 4, 12.5, 0, 50, 0, 0, 4, 10.5, 50, 1, 0, 4, 0, 4),
(1802, 1801, 2, 1802, 0, N'Collarín talla L', 4, 15, 0, 60, 0, 0, 4, 12.6, 60, 1, 0, 4, 0, 4)
GO
INSERT INTO Prestamo (idPrestamo, NumOficial, Fecha, idCliente, Nombre, RazonSocial, idCnPago, idTipFormaPago, SubTotal, DescPor, DescEur,
    BaseImponible, idTipIva, IvaEuros, RecargEquivPor, RecargEquivEur, RecargFinanPor, RecargFinanEur, Total, idCfgContador, DescProPagoPor, DescProPagoEur, idCliBanco)
VALUES (1801, N'PR000001', '02/12/2026', 1801, N'Clínica Norte', N'Clínica Norte S.L.', 1801, 1, 90, 0, 0, 90, 4, 18.9, 0, 0, 0, 0, 108.9, 1805, 0, 0, 1801)
GO
INSERT INTO PrsLinea (idPrsLinea, idPrestamo, Orden, idMaterial, DesLinea, Cantidad, PreUni, SubTotal, DescPor, DescEur, idTipIva, IVAEuros, Total,
    idAlmacen, CantServida, CantPteServir) VALUES (1801, 1801, 1, 1801, N'Muletas', 3, 30, 90, 0, 0, 4, 18.9, 90, 1, 0, 3)
GO
INSERT INTO FaCompra (idFaCompra, NumOficial, Fecha, idProveedor, Nombre, RazonSocial, idCnPago, idTipFormaPago, SubTotal, DescPor, DescEur,
    BaseImponible, idTipIva, IvaEuros, RecargEquivPor, RecargEquivEur, RecargFinanPor, RecargFinanEur, Total, idCfgContador, DescProPagoPor, DescProPagoEur, idTipDiaPago)
VALUES (1801, N'FC-0042', '03/12/2026', 1801, N'Suministros Sur', N'Suministros Sur S.A.', 1801, 1, 100, 0, 0, 100, 4, 21, 0, 0, 0, 0, 121, NULL, 0, 0, 5)
GO
