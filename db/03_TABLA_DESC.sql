-- Nombre que ve el usuario de una tabla principal (026 lo pone en sus mensajes de contadores): el de su entrada
-- de menú op<Tabla>_T_General, o el propio nombre si no la tiene.
USE NC_POLICLINICAS_CD
GO
CREATE FUNCTION TABLA_DESC (@tabla nvarchar(150))
RETURNS nvarchar(150)
AS
BEGIN
    DECLARE @des nvarchar(150)
    SELECT @des = NombreExterno FROM CfgCampo WHERE NombreInterno = 'op' + @tabla + '_T_General'
    RETURN ISNULL(@des, @tabla)
END
GO
