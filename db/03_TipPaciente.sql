-- Tipos de paciente. Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipPaciente (
    idTipPaciente int NOT NULL PRIMARY KEY,
    DesTipPaciente nvarchar(100) NULL
)
GO
INSERT INTO TipPaciente (idTipPaciente, DesTipPaciente) VALUES
(0, N''), (1, N'Privado'), (2, N'Mutua')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Tipos de paciente', N'SCHEMA', N'dbo', N'TABLE', N'TipPaciente'
GO
