-- Recetas de un episodio clínico (037 frmEpiClinico): columnas en el orden en que las lee la rejilla del histórico.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HCEpiTratamiento (
    idHCEpiTratamiento int NOT NULL PRIMARY KEY,
    idHCEpisodio int NULL,
    idMedFavorito int NULL,
    Medicamento nvarchar(255) NULL,
    FecDispensacion datetime NULL,
    NumEnvases nvarchar(20) NULL,
    Duracion nvarchar(50) NULL,
    Posologia nvarchar(255) NULL,
    Unidades nvarchar(50) NULL,
    Pauta nvarchar(100) NULL,
    InfoFarmaceutico nvarchar(max) NULL,
    InfoPaciente nvarchar(max) NULL,
    Observaciones nvarchar(max) NULL,
    NumOrden nvarchar(20) NULL
)
GO
