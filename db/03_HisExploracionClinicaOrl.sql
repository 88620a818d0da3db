-- Exploración clínica O.R.L. de la historia (pestaña hisexploracionclinicaorl de 049)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HisExploracionClinicaOrl (
    idHisExploracionClinicaOrl int NOT NULL PRIMARY KEY,
    idHistoriaClinica int NULL,
    Oido nvarchar(1000) NULL,
    Nariz nvarchar(1000) NULL,
    FaringoLaringe nvarchar(1000) NULL,
    CavidadOral nvarchar(1000) NULL,
    Cuello nvarchar(1000) NULL,
    idHisEpisodioClinico int NULL,
    DescripcionEpisodioClinico nvarchar(1000) NULL
)
GO
