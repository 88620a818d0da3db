-- Horario de agenda de cada profesional por día de la semana (idTipDia = DayOfWeek, 0 domingo): mañana y tarde
-- con su intervalo en minutos; horas como texto HH:mm (pestaña perhorario de 052, agenda médica 037).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PerHorario (
    idPerHorario int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    idTipDia int NULL,
    HoraMaInicio nvarchar(5) NULL,
    HoraMaFin nvarchar(5) NULL,
    MaIntervalo int NULL,
    HoraTaInicio nvarchar(5) NULL,
    HoraTaFin nvarchar(5) NULL,
    TaIntervalo int NULL,
    Observaciones nvarchar(255) NULL
)
GO
