-- Facturación (041 EA_Facturacion_T_General y NEGFacturacion): las citas facturables (conceptos de citas de un
-- periodo aún sin factura) o los pacientes igualados de un periodo, el banco propio de la empresa, y los procedimientos
-- con que FaVenta/FaVentaLin graban por RPC (un parámetro por columna, en el orden de la tabla; los textos que no se
-- mandan quedan NULL).
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE usp_FaVenta_Insert
    @idFaVenta int = NULL,
    @NumOficial nvarchar(50) = NULL,
    @Fecha smalldatetime = NULL,
    @idEntFacturable int = NULL,
    @idDomicilio int = NULL,
    @Direccion nvarchar(200) = NULL,
    @Poblacion nvarchar(200) = NULL,
    @Provincia nvarchar(50) = NULL,
    @CP nvarchar(15) = NULL,
    @idCfgContador int = NULL,
    @idTipEstadoFaVenta int = NULL,
    @idTipFormaPago int = NULL,
    @idCnPago int = NULL,
    @SubTotal float = NULL,
    @DescPor float = NULL,
    @DescEur float = NULL,
    @BaseImponible float = NULL,
    @idTipIva int = NULL,
    @IvaEuros float = NULL,
    @RecargEquivPor float = NULL,
    @RecargEquivEur float = NULL,
    @RecargFinanPor float = NULL,
    @RecargFinanEur float = NULL,
    @Total float = NULL,
    @idTipDiaPago int = NULL,
    @Observaciones nvarchar(4000) = NULL,
    @idBanco int = NULL,
    @DescProPagoPor float = NULL,
    @DescProPagoEur float = NULL,
    @idTipIRPF int = NULL,
    @IRPFEur float = NULL,
    @TotalSinRetencion float = NULL,
    @Contabilizado bit = NULL,
    @idPaciente int = NULL,
    @PacientePrivado bit = NULL
AS
INSERT INTO FaVenta (idFaVenta, NumOficial, Fecha, idEntFacturable, idDomicilio, Direccion, Poblacion, Provincia, CP, idCfgContador, idTipEstadoFaVenta, idTipFormaPago, idCnPago, SubTotal, DescPor, DescEur, BaseImponible, idTipIva, IvaEuros, RecargEquivPor, RecargEquivEur, RecargFinanPor, RecargFinanEur, Total, idTipDiaPago, Observaciones, idBanco, DescProPagoPor, DescProPagoEur, idTipIRPF, IRPFEur, TotalSinRetencion, Contabilizado, idPaciente, PacientePrivado)
VALUES (@idFaVenta, @NumOficial, @Fecha, @idEntFacturable, @idDomicilio, @Direccion, @Poblacion, @Provincia, @CP, @idCfgContador, @idTipEstadoFaVenta, @idTipFormaPago, @idCnPago, @SubTotal, @DescPor, @DescEur, @BaseImponible, @idTipIva, @IvaEuros, @RecargEquivPor, @RecargEquivEur, @RecargFinanPor, @RecargFinanEur, @Total, @idTipDiaPago, @Observaciones, @idBanco, @DescProPagoPor, @DescProPagoEur, @idTipIRPF, @IRPFEur, @TotalSinRetencion, @Contabilizado, @idPaciente, @PacientePrivado)
GO
CREATE PROCEDURE usp_FaVenta_Update
    @idFaVenta int = NULL,
    @NumOficial nvarchar(50) = NULL,
    @Fecha smalldatetime = NULL,
    @idEntFacturable int = NULL,
    @idDomicilio int = NULL,
    @Direccion nvarchar(200) = NULL,
    @Poblacion nvarchar(200) = NULL,
    @Provincia nvarchar(50) = NULL,
    @CP nvarchar(15) = NULL,
    @idCfgContador int = NULL,
    @idTipEstadoFaVenta int = NULL,
    @idTipFormaPago int = NULL,
    @idCnPago int = NULL,
    @SubTotal float = NULL,
    @DescPor float = NULL,
    @DescEur float = NULL,
    @BaseImponible float = NULL,
    @idTipIva int = NULL,
    @IvaEuros float = NULL,
    @RecargEquivPor float = NULL,
    @RecargEquivEur float = NULL,
    @RecargFinanPor float = NULL,
    @RecargFinanEur float = NULL,
    @Total float = NULL,
    @idTipDiaPago int = NULL,
    @Observaciones nvarchar(4000) = NULL,
    @idBanco int = NULL,
    @DescProPagoPor float = NULL,
    @DescProPagoEur float = NULL,
    @idTipIRPF int = NULL,
    @IRPFEur float = NULL,
    @TotalSinRetencion float = NULL,
    @Contabilizado bit = NULL,
    @idPaciente int = NULL,
    @PacientePrivado bit = NULL
AS
UPDATE FaVenta SET NumOficial = @NumOficial, Fecha = @Fecha, idEntFacturable = @idEntFacturable, idDomicilio = @idDomicilio, Direccion = @Direccion, Poblacion = @Poblacion, Provincia = @Provincia, CP = @CP, idCfgContador = @idCfgContador, idTipEstadoFaVenta = @idTipEstadoFaVenta, idTipFormaPago = @idTipFormaPago, idCnPago = @idCnPago, SubTotal = @SubTotal, DescPor = @DescPor, DescEur = @DescEur, BaseImponible = @BaseImponible, idTipIva = @idTipIva, IvaEuros = @IvaEuros, RecargEquivPor = @RecargEquivPor, RecargEquivEur = @RecargEquivEur, RecargFinanPor = @RecargFinanPor, RecargFinanEur = @RecargFinanEur, Total = @Total, idTipDiaPago = @idTipDiaPago, Observaciones = @Observaciones, idBanco = @idBanco, DescProPagoPor = @DescProPagoPor, DescProPagoEur = @DescProPagoEur, idTipIRPF = @idTipIRPF, IRPFEur = @IRPFEur, TotalSinRetencion = @TotalSinRetencion, Contabilizado = @Contabilizado, idPaciente = @idPaciente, PacientePrivado = @PacientePrivado
WHERE idFaVenta = @idFaVenta
GO
CREATE PROCEDURE usp_FaVentaLin_Insert
    @idFaVentaLin int = NULL,
    @idFaVenta int = NULL,
    @Orden int = NULL,
    @idCntFacturable int = NULL,
    @DesLinea nvarchar(4000) = NULL,
    @Cantidad int = NULL,
    @PreUni float = NULL,
    @Subtotal float = NULL,
    @DescPor float = NULL,
    @DescEur float = NULL,
    @idTipIva int = NULL,
    @IVAEuros float = NULL,
    @Total float = NULL,
    @Observaciones nvarchar(4000) = NULL,
    @idTipEstadoFaVentaLin int = NULL
AS
INSERT INTO FaVentaLin (idFaVentaLin, idFaVenta, Orden, idCntFacturable, DesLinea, Cantidad, PreUni, Subtotal, DescPor, DescEur, idTipIva, IVAEuros, Total, Observaciones, idTipEstadoFaVentaLin)
VALUES (@idFaVentaLin, @idFaVenta, @Orden, @idCntFacturable, @DesLinea, @Cantidad, @PreUni, @Subtotal, @DescPor, @DescEur, @idTipIva, @IVAEuros, @Total, @Observaciones, @idTipEstadoFaVentaLin)
GO
-- Banco propio: columna 0 el id de EmpBanco, 1 su descripción (como la del banco predeterminado que pone 041 al abrir).
CREATE PROCEDURE PBuscar_BancoPropio
    @opcional nvarchar(128) = NULL,
    @caso nvarchar(128) = NULL
AS
SELECT EmpBanco.idEmpBanco, TipBanco.DesTipBanco + ' ' + EmpBanco.Entidad + '-' + EmpBanco.Oficina + '-' + EmpBanco.DigitoControl + '-' + EmpBanco.NCuenta AS Banco
FROM EmpBanco INNER JOIN TipBanco ON EmpBanco.idTipBanco = TipBanco.idTipBanco
ORDER BY EmpBanco.Predeterminado DESC, EmpBanco.idEmpBanco
GO
-- 'ENTIDAD': un concepto por fila de las citas del periodo aún sin facturar (041 lee idAgecita e idAgeConcepto y oculta
-- idTipEmpresa); 'IGUALADOS': los pacientes con cuota igualada activa en el periodo (lee idPaciente, idCntFacturable,
-- Importe, Concepto y oculta idCntFacturable).
CREATE PROCEDURE PEA_EA_Facturacion_T_General
    @idEntFacturable int,
    @idPaciente int,
    @FechaInicio datetime,
    @FechaFin datetime,
    @caso nvarchar(20)
AS
IF @caso = 'IGUALADOS'
    SELECT CAST(0 AS bit) AS Seleccion, PacIgualado.idPaciente, Paciente.Nombre + ' ' + Paciente.Apellido1 + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
           PacIgualado.idCntFacturable, PacIgualado.DesCntFacturable AS Concepto, PacIgualado.Importe, PacIgualado.FecInicio, PacIgualado.FecFin
    FROM PacIgualado INNER JOIN Paciente ON PacIgualado.idPaciente = Paciente.idPaciente
    WHERE PacIgualado.ACTIVO = 1 AND PacIgualado.FecInicio <= @FechaFin AND (PacIgualado.FecFin IS NULL OR PacIgualado.FecFin >= @FechaInicio)
    ORDER BY Paciente.Apellido1, Paciente.Nombre
ELSE
    SELECT CAST(0 AS bit) AS Seleccion, AgeCita.idAgeCita AS idAgecita, AgeConcepto.idAgeConcepto, AgeCita.Fecha, AgeCita.HoraInicio AS Hora,
           EntFacturable.RazonSocial AS Entidad, Paciente.Nombre + ' ' + Paciente.Apellido1 + ' ' + ISNULL(Paciente.Apellido2, '') AS Paciente,
           RlEntCnt.Concepto, RlEntCnt.Precio, Paciente.idTipEmpresa
    FROM AgeConcepto INNER JOIN AgeCita ON AgeConcepto.idAgeCita = AgeCita.idAgeCita
         INNER JOIN RlEntCnt ON AgeConcepto.idRlEntCnt = RlEntCnt.idRlEntCnt
         INNER JOIN EntFacturable ON AgeCita.idEntFacturable = EntFacturable.idEntFacturable
         INNER JOIN Paciente ON AgeCita.idPaciente = Paciente.idPaciente
    WHERE AgeConcepto.idFaVenta IS NULL AND AgeCita.Fecha >= @FechaInicio AND AgeCita.Fecha < DATEADD(day, 1, @FechaFin)
    ORDER BY AgeCita.Fecha, AgeCita.HoraInicio, AgeConcepto.idAgeConcepto
GO
