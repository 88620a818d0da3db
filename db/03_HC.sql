-- Historias clínicas (HC): una por paciente, creada por la cita en la primera visita confirmada (036 frmCita:
-- nombre copiado de Paciente, prefijo y número si ALTAHISTORIAHIPOCRATES); episodios, alergias, antecedentes e
-- historia digitalizada cuelgan de idHC.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE HC (
    idHC int NOT NULL PRIMARY KEY,
    IdPaciente int NULL,
    Nombre nvarchar(50) NULL,
    Ape1 nvarchar(50) NULL,
    Ape2 nvarchar(50) NULL,
    PrefijoNumHistoria nvarchar(10) NULL,
    NumHistoria int NULL
)
GO
