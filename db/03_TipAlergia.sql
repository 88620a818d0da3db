-- Tipos de alergia (combo tipalergia de 037 frmAlergias).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipAlergia (
    idTipAlergia int NOT NULL PRIMARY KEY,
    DesTipAlergia nvarchar(100) NULL
)
GO
INSERT INTO TipAlergia (idTipAlergia, DesTipAlergia) VALUES (0, N''), (1, N'Medicamentos'), (2, N'Alimentos'), (3, N'Ambiental')
GO
