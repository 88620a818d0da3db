-- Pruebas que se solicitan (combo tiphisprueba de la historia clínica). Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipHisPrueba (
    idTipHisPrueba int NOT NULL PRIMARY KEY,
    DesTipHisPrueba nvarchar(100) NULL
)
GO
INSERT INTO TipHisPrueba (idTipHisPrueba, DesTipHisPrueba) VALUES
(0, N''), (1, N'Analítica'), (2, N'Radiografía'), (3, N'Ecografía'), (4, N'Audiometría')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Pruebas que se solicitan', N'SCHEMA', N'dbo', N'TABLE', N'TipHisPrueba'
GO
