-- Entidades facturables (EntFacturable): mutuas, aseguradoras y particulares a los que se factura; RazonSocial es el
-- nombre que muestran las citas, facturas y búsquedas (036, 037, 038, 041, 042).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE EntFacturable (
    idEntFacturable int NOT NULL PRIMARY KEY,
    RazonSocial nvarchar(150) NULL
)
GO
