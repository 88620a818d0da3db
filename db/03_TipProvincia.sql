-- Provincias (combos tipprovincia de las fichas: id/des), con el código INE como id. Fila 0 en blanco.
USE NC_POLICLINICAS_CD
GO
CREATE TABLE TipProvincia (
    idTipProvincia int NOT NULL PRIMARY KEY,
    DesTipProvincia nvarchar(100) NULL
)
GO
INSERT INTO TipProvincia (idTipProvincia, DesTipProvincia) VALUES
(0, N''), (1, N'Álava'), (2, N'Albacete'), (3, N'Alicante'), (4, N'Almería'), (5, N'Ávila'), (6, N'Badajoz'),
(7, N'Baleares'), (8, N'Barcelona'), (9, N'Burgos'), (10, N'Cáceres'), (11, N'Cádiz'), (12, N'Castellón'),
(13, N'Ciudad Real'), (14, N'Córdoba'), (15, N'A Coruña'), (16, N'Cuenca'), (17, N'Girona'), (18, N'Granada'),
(19, N'Guadalajara'), (20, N'Guipúzcoa'), (21, N'Huelva'), (22, N'Huesca'), (23, N'Jaén'), (24, N'León'),
(25, N'Lleida'), (26, N'La Rioja'), (27, N'Lugo'), (28, N'Madrid'), (29, N'Málaga'), (30, N'Murcia'),
(31, N'Navarra'), (32, N'Ourense'), (33, N'Asturias'), (34, N'Palencia'), (35, N'Las Palmas'), (36, N'Pontevedra'),
(37, N'Salamanca'), (38, N'Santa Cruz de Tenerife'), (39, N'Cantabria'), (40, N'Segovia'), (41, N'Sevilla'),
(42, N'Soria'), (43, N'Tarragona'), (44, N'Teruel'), (45, N'Toledo'), (46, N'Valencia'), (47, N'Valladolid'),
(48, N'Vizcaya'), (49, N'Zamora'), (50, N'Zaragoza'), (51, N'Ceuta'), (52, N'Melilla')
GO
EXEC sp_addextendedproperty N'MS_Description', N'Provincias', N'SCHEMA', N'dbo', N'TABLE', N'TipProvincia'
GO
