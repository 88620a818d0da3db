-- Alergias de una historia clínica (037 frmAlergias).
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HCAlergia (
    idHCAlergia int NOT NULL PRIMARY KEY,
    idHC int NULL,
    idTipAlergia int NULL,
    DescripcionAlergia nvarchar(max) NULL
)
GO
