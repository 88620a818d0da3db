-- Diagnósticos de la historia (pestaña hisdiagnosticomedico de 049 y 037: orden de los Tag; 6..10 copian el CIE-10 y el episodio elegidos)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HisDiagnosticoMedico (
    idHisDiagnosticoMedico int NOT NULL PRIMARY KEY,
    idHistoriaClinica int NULL,
    idDiagCIE10 int NULL,
    idTipDiagnostico int NULL,
    Observaciones nvarchar(1000) NULL,
    idHisEpisodioClinico int NULL,
    DesDiagCIE10 nvarchar(255) NULL,
    CodigoCIE10 nvarchar(20) NULL,
    FechaIniEpisodioClinico nvarchar(10) NULL,
    FechaFinEpisodioClinico nvarchar(10) NULL,
    DescripcionEpisodioClinico nvarchar(1000) NULL,
    Fecha datetime NULL
)
GO
