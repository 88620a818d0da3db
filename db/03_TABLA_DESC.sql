-- dbo.TABLA_DESC: el nombre visible de una tabla (su MS_Description), o el nombre de la tabla si no tiene.
USE NC_POLICLINICAS_CD
GO
CREATE FUNCTION TABLA_DESC (@tabla nvarchar(128))
RETURNS nvarchar(255)
AS
BEGIN
    DECLARE @descripcion nvarchar(255)
    SELECT @descripcion = CAST(value AS nvarchar(255)) FROM fn_listextendedproperty(N'MS_Description', N'SCHEMA', N'dbo', N'TABLE', @tabla, NULL, NULL)
    RETURN ISNULL(@descripcion, @tabla)
END
GO
