-- frmTabla (045): el informe de las filas seleccionadas de Procedimientos Prot10 (menú Imprimir; SQLValido recibe
-- los ids como texto '1 ,3 ') y una segunda consulta de esa tabla, sin definir, para añadirla desde el diálogo
-- de consultas. CfgInforme (03), Aviso (p043), ConEstilo (p048) y Consulta/ConDiseño (01) ya existen.
USE NC_POLICLINICAS_CD
GO
INSERT INTO CfgInforme (idCfgInforme, NombreInterno, NombreExterno, idCfgCampo, idCfgTipInforme, RutaInforme, SQLValido)
VALUES (4501, N'Prot10.rpt', N'Listado de procedimientos', 222, 1, N'\RECURSOS\RPT\', N'Prot10_Informe')
GO
CREATE PROCEDURE Prot10_Informe
    @ids nvarchar(4000)
AS
SELECT idProt10, CodProt10, DesProt10, EdadMinima, EdadMaxima, Tipo
FROM Prot10
WHERE CHARINDEX(',' + CAST(idProt10 AS nvarchar(20)) + ' ,', ',' + @ids + ',') > 0
ORDER BY CodProt10
GO
CREATE PROCEDURE Prot10_T_General_PorTipo
AS
SELECT idProt10, Tipo, CodProt10 AS Codigo, DesProt10 AS Descripcion, EdadMinima, EdadMaxima
FROM Prot10
ORDER BY Tipo, CodProt10
GO
