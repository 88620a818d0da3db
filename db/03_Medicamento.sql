-- Medicamentos (búsqueda PBuscar_medicamento de los tratamientos; diálogo Medicamento de PreGestionHistoriaClinica)
USE NC_POLICLINICAS_CD
GO
CREATE TABLE Medicamento (
    idMedicamento int NOT NULL PRIMARY KEY,
    Nombre nvarchar(150) NULL,
    Descripcion nvarchar(255) NULL,
    Unidades float NULL,
    CFarmaco nvarchar(50) NULL
)
GO
INSERT INTO Medicamento (idMedicamento, Nombre, Descripcion, Unidades, CFarmaco) VALUES (1400, N'PARACETAMOL 1 G', N'Comprimidos', 20, N'712729'), (1401, N'IBUPROFENO 600 MG', N'Comprimidos recubiertos', 40, N'654632')
GO
