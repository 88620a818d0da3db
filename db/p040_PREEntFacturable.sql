-- Entidades facturables (040 EntFacturable_F_General sobre FormFicha): consulta predefinida del usuario 1 de la tabla
-- del menú (EntFacturable_T_General) con el id en la primera columna, y la rejilla de cada pestaña
-- (EntFacturable_<pestaña> @opcional = la entidad): las columnas de la tabla en el orden de sus Tag, después las
-- descripciones que las pestañas leen por posición (cnpago_1 en la 12, paciente_1..3 en la 7..9) y las des<Tip...>
-- de sus combos. La búsqueda de conceptos (BtnCntFacturable): 0 el id, 1 la descripción, 2 el precio de lista.
USE NC_POLICLINICAS_CD
GO
INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta, Predefinida) VALUES (421, 1, N'EntFacturable_T_General', N'Todos', 1)
GO
CREATE PROCEDURE EntFacturable_T_General_Todos
AS
SELECT EntFacturable.idEntFacturable, EntFacturable.RazonSocial, EntFacturable.Contacto, TipSistemaFacturacion.DesTipSistemaFacturacion AS Facturacion
FROM EntFacturable LEFT OUTER JOIN EntCnfFactura ON EntCnfFactura.idEntFacturable = EntFacturable.idEntFacturable
     LEFT OUTER JOIN TipSistemaFacturacion ON TipSistemaFacturacion.idTipSistemaFacturacion = EntCnfFactura.idTipSistemaFacturacion
ORDER BY EntFacturable.RazonSocial
GO
CREATE PROCEDURE EntFacturable_entanexo
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EntAnexo.*, CnPago.Descripcion AS DesCnPago, TipIdentificacion.DesTipIdentificacion, TipEntidad.DesTipEntidad, TipIva.DesTipIva,
       TipFormaPago.DesTipFormaPago, TipDiaPago.DesTipDiaPago
FROM EntAnexo LEFT OUTER JOIN CnPago ON CnPago.idCnPago = EntAnexo.idCnPago
     LEFT OUTER JOIN TipIdentificacion ON TipIdentificacion.idTipIdentificacion = EntAnexo.idTipIdentificacion
     LEFT OUTER JOIN TipEntidad ON TipEntidad.idTipEntidad = EntAnexo.idTipEntidad
     LEFT OUTER JOIN TipIva ON TipIva.idTipIva = EntAnexo.idTipIva
     LEFT OUTER JOIN TipFormaPago ON TipFormaPago.idTipFormaPago = EntAnexo.idTipFormaPago
     LEFT OUTER JOIN TipDiaPago ON TipDiaPago.idTipDiaPago = EntAnexo.idTipDiaPago
WHERE EntAnexo.idEntFacturable = @opcional
ORDER BY EntAnexo.idEntAnexo
GO
CREATE PROCEDURE EntFacturable_entdomicilio
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EntDomicilio.*, TipDomicilio.DesTipDomicilio, TipProvincia.DesTipProvincia
FROM EntDomicilio LEFT OUTER JOIN TipDomicilio ON TipDomicilio.idTipDomicilio = EntDomicilio.idTipDomicilio
     LEFT OUTER JOIN TipProvincia ON TipProvincia.idTipProvincia = EntDomicilio.idTipProvincia
WHERE EntDomicilio.idEntFacturable = @opcional
ORDER BY EntDomicilio.idEntDomicilio
GO
CREATE PROCEDURE EntFacturable_entcontacto
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EntContacto.*, TipContacto.DesTipContacto
FROM EntContacto LEFT OUTER JOIN TipContacto ON TipContacto.idTipContacto = EntContacto.idTipContacto
WHERE EntContacto.idEntFacturable = @opcional
ORDER BY EntContacto.idEntContacto
GO
CREATE PROCEDURE EntFacturable_entbanco
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EntBanco.*, TipBanco.DesTipBanco
FROM EntBanco LEFT OUTER JOIN TipBanco ON TipBanco.idTipBanco = EntBanco.idTipBanco
WHERE EntBanco.idEntFacturable = @opcional
ORDER BY EntBanco.idEntBanco
GO
CREATE PROCEDURE EntFacturable_entcnffactura
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EntCnfFactura.*, TipSistemaFacturacion.DesTipSistemaFacturacion, TipCodificacion.DesTipCodificacion, TipAplicacionIVA.DesTipAplicacionIVA
FROM EntCnfFactura LEFT OUTER JOIN TipSistemaFacturacion ON TipSistemaFacturacion.idTipSistemaFacturacion = EntCnfFactura.idTipSistemaFacturacion
     LEFT OUTER JOIN TipCodificacion ON TipCodificacion.idTipCodificacion = EntCnfFactura.idTipCodificacion
     LEFT OUTER JOIN TipAplicacionIVA ON TipAplicacionIVA.idTipAplicacionIVA = EntCnfFactura.idTipAplicacionIVA
WHERE EntCnfFactura.idEntFacturable = @opcional
ORDER BY EntCnfFactura.idEntCnfFactura
GO
CREATE PROCEDURE EntFacturable_rlentpac
    @opcional int,
    @caso nvarchar(50)
AS
SELECT RlEntPac.*, Paciente.Nombre, Paciente.Apellido1, Paciente.Apellido2
FROM RlEntPac LEFT OUTER JOIN Paciente ON Paciente.idPaciente = RlEntPac.idPaciente
WHERE RlEntPac.idEntFacturable = @opcional
ORDER BY RlEntPac.idRlEntPac
GO
CREATE PROCEDURE EntFacturable_rlentcnt
    @opcional int,
    @caso nvarchar(50)
AS
SELECT RlEntCnt.*
FROM RlEntCnt
WHERE RlEntCnt.idEntFacturable = @opcional
ORDER BY RlEntCnt.idRlEntCnt
GO
CREATE PROCEDURE EntFacturable_entdocumento
    @opcional int,
    @caso nvarchar(50)
AS
SELECT EntDocumento.*, TipDocEntidad.DesTipDocEntidad
FROM EntDocumento LEFT OUTER JOIN TipDocEntidad ON TipDocEntidad.idTipDocEntidad = EntDocumento.idTipDocEntidad
WHERE EntDocumento.idEntFacturable = @opcional
ORDER BY EntDocumento.idEntDocumento
GO
CREATE PROCEDURE PBuscar_cntfacturable
    @opcional nvarchar(128) = NULL,
    @caso nvarchar(128) = NULL
AS
SELECT idCntFacturable, Descripcion AS Concepto, Precio
FROM CntFacturable
ORDER BY Descripcion
GO
-- Las tablas de relación de las pestañas de la ficha cuelgan de EntFacturable: al borrar el registro se borran sus filas.
ALTER TABLE EntAnexo ADD CONSTRAINT FK_EntAnexo_EntFacturable FOREIGN KEY (idEntFacturable) REFERENCES EntFacturable (idEntFacturable) ON DELETE CASCADE
ALTER TABLE EntDomicilio ADD CONSTRAINT FK_EntDomicilio_EntFacturable FOREIGN KEY (idEntFacturable) REFERENCES EntFacturable (idEntFacturable) ON DELETE CASCADE
ALTER TABLE EntContacto ADD CONSTRAINT FK_EntContacto_EntFacturable FOREIGN KEY (idEntFacturable) REFERENCES EntFacturable (idEntFacturable) ON DELETE CASCADE
ALTER TABLE EntBanco ADD CONSTRAINT FK_EntBanco_EntFacturable FOREIGN KEY (idEntFacturable) REFERENCES EntFacturable (idEntFacturable) ON DELETE CASCADE
ALTER TABLE EntCnfFactura ADD CONSTRAINT FK_EntCnfFactura_EntFacturable FOREIGN KEY (idEntFacturable) REFERENCES EntFacturable (idEntFacturable) ON DELETE CASCADE
ALTER TABLE RlEntPac ADD CONSTRAINT FK_RlEntPac_EntFacturable FOREIGN KEY (idEntFacturable) REFERENCES EntFacturable (idEntFacturable) ON DELETE CASCADE
ALTER TABLE RlEntCnt ADD CONSTRAINT FK_RlEntCnt_EntFacturable FOREIGN KEY (idEntFacturable) REFERENCES EntFacturable (idEntFacturable) ON DELETE CASCADE
ALTER TABLE EntDocumento ADD CONSTRAINT FK_EntDocumento_EntFacturable FOREIGN KEY (idEntFacturable) REFERENCES EntFacturable (idEntFacturable) ON DELETE CASCADE
GO
