-- Contadores (009 CfgContador_F_General sobre FormFicha): tipos de contador (fila 0 en blanco para el combo
-- text_7), consulta predefinida del usuario 1 de la tabla del menú (CfgContador_T_General) con el id en la
-- primera columna, la rejilla de la relación "Tablas" (cfgcontcampo, columnas en el orden de sus Tag) y
-- unos contadores de ejemplo.
USE NC_POLICLINICAS_CD
GO
INSERT INTO TipContador (idTipContador, DesTipContador) VALUES
(0, N''), (1, N'Factura de venta'), (2, N'Factura rectificativa'), (3, N'Albarán'), (4, N'Pedido')
GO
INSERT INTO CfgContador (idCfgContador, Descripcion, Prefijo, Sufijo, Longitud, Inicio, Activo, idTipContador) VALUES
(1, N'Facturas de venta', N'FV', N'', 6, 1, 1, 1),
(2, N'Facturas rectificativas', N'FR', N'', 6, 1, 1, 2)
GO
INSERT INTO CfgContCampo (idCfgContCampo, idCfgContador, idCfgCampo, NombreTabla, Predefinido) VALUES
(1, 1, 412, N'Facturas de venta', 1)
GO
INSERT INTO Consulta (idConsulta, idUsuario, NombreForm, NombreConsulta, Predefinida) VALUES (521, 1, N'CfgContador_T_General', N'Todos', 1)
GO
CREATE PROCEDURE CfgContador_T_General_Todos
AS
SELECT CfgContador.idCfgContador, CfgContador.Descripcion, CfgContador.Prefijo, CfgContador.Sufijo,
       CfgContador.Longitud, CfgContador.Inicio, CfgContador.Activo, TipContador.DesTipContador AS Tipo
FROM CfgContador LEFT OUTER JOIN TipContador ON CfgContador.idTipContador = TipContador.idTipContador
ORDER BY CfgContador.idCfgContador
GO
CREATE PROCEDURE CfgContador_cfgcontcampo
    @opcional int,
    @caso nvarchar(50)
AS
SELECT idCfgContCampo, idCfgContador, idCfgCampo, NombreTabla, Predefinido
FROM CfgContCampo
WHERE idCfgContador = @opcional
ORDER BY idCfgContCampo
GO
-- Las tablas de relación de las pestañas de la ficha cuelgan de CfgContador: al borrar el registro se borran sus filas.
ALTER TABLE CfgContCampo ADD CONSTRAINT FK_CfgContCampo_CfgContador FOREIGN KEY (idCfgContador) REFERENCES CfgContador (idCfgContador) ON DELETE CASCADE
GO
