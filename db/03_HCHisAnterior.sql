-- Historia anterior digitalizada de una historia clínica (037: Digitalizar la copia a la carpeta de
-- CfgRutaHisAnterior; el episodio la abre). Ruta termina en separador, Fichero es el nombre.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HCHisAnterior (
    idHCHisAnterior int NOT NULL PRIMARY KEY,
    idHC int NULL,
    Ruta nvarchar(500) NULL,
    Fichero nvarchar(255) NULL
)
GO
