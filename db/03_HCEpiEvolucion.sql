-- Evoluciones de un episodio clínico (037 frmEpiClinico y frmEvolucion).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HCEpiEvolucion (
    idHCEpiEvolucion int NOT NULL PRIMARY KEY,
    idHCEpisodio int NULL,
    Evolucion nvarchar(max) NULL,
    Exploracion nvarchar(max) NULL,
    Fecha datetime NULL,
    idPersonal int NULL,
    idTipEspMed int NULL
)
GO
