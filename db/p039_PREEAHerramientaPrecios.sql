-- Herramienta de precios (039): los conceptos facturables de una entidad con su precio pactado; la columna 1 (el id
-- de RlEntCnt, que reciben CopiarConceptos y SumarPrecios*) va oculta.
USE NC_POLICLINICAS_CD
GO
CREATE PROCEDURE PEA_EA_HerramientaPrecios_T_General
    @idEntFacturable int
AS
SELECT CAST(0 AS bit) AS Seleccion, RlEntCnt.idRlEntCnt, RlEntCnt.idCntFacturable, CntFacturable.Descripcion AS ConceptoFacturable,
       RlEntCnt.Concepto, RlEntCnt.Precio, RlEntCnt.NumSesiones
FROM RlEntCnt LEFT OUTER JOIN CntFacturable ON RlEntCnt.idCntFacturable = CntFacturable.idCntFacturable
WHERE RlEntCnt.idEntFacturable = @idEntFacturable
ORDER BY RlEntCnt.Concepto
GO
