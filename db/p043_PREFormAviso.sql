-- Avisos de un registro (frmAviso, frmGestionAviso; el panel de avisos de frmTabla) y sus tipos.
-- TipAviso lleva la fila 0 en blanco que lee CargarCombo al abrir los formularios.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipAviso (
    idTipAviso int NOT NULL PRIMARY KEY,
    DesTipAviso nvarchar(100) NULL
)
GO
CREATE TABLE Aviso (
    idAviso int NOT NULL PRIMARY KEY,
    idTabla int NOT NULL,
    idCfgCampo int NOT NULL,
    DesAviso nvarchar(1000) NULL,
    idTipAviso int NULL,
    FecInicio datetime NULL,
    FecFin datetime NULL
)
GO
INSERT INTO TipAviso (idTipAviso, DesTipAviso) VALUES (0, N''), (1, N'Información'), (2, N'Importante'), (3, N'Urgente')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de aviso', N'SCHEMA', N'dbo', N'TABLE', N'TipAviso'
GO
