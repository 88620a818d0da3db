-- Horario del personal por día de la semana (pestaña perhorario de 052, columnas en el orden de sus Tag; la
-- agenda médica, 036/037, lee los intervalos y las horas de mañana y tarde, 'HH:mm').
USE NC_POLICLINICAS_CD
GO
CREATE TABLE PerHorario (
    idPerHorario int NOT NULL PRIMARY KEY,
    idPersonal int NULL,
    idTipDia int NULL,
    MaIntervalo int NULL,
    HoraMaInicio nvarchar(5) NULL,
    HoraMaFin nvarchar(5) NULL,
    TaIntervalo int NULL,
    HoraTaInicio nvarchar(5) NULL,
    HoraTaFin nvarchar(5) NULL,
    IntervalosLibres int NULL
)
GO
