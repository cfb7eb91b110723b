-- Issue 5: catalogue rows for the machinery forms (brands, types, models with their warehouse
-- structure, warehouse families) and two machines: one of a client and one owned by the company.
INSERT INTO Marcas (Id_Marca, Marca) VALUES (1, 'JOHN DEERE'), (2, 'CATERPILLAR'), (3, 'NEW HOLLAND')
 ON CONFLICT DO NOTHING;
INSERT INTO TipoMaquinaria (Id_TipoMaquinaria, TipoMaquinaria, IVA) VALUES (1, 'TRACTOR', 16), (2, 'RETROEXCAVADORA', 16)
 ON CONFLICT DO NOTHING;
INSERT INTO ModeloMaquinaria (Id_Modelo, Modelo, Id_TipoMaquinaria, Id_Marca,
  MNuevaDivision, MNuevaDepto, MNuevaFamilia, MUsadaDivision, MUsadaDepto, MUsadaFamilia) VALUES
 (1, '6110J', 1, 1, 'MAQ', 'NUE', 'TRACN', 'MAQ', 'USA', 'TRACU'),
 (2, '416F', 2, 2, 'MAQ', 'NUE', 'RETRN', 'MAQ', 'USA', 'RETRU'),
 (3, 'TS6000', 1, 3, 'XX', 'XX', 'XX', 'XX', 'XX', 'XX')
 ON CONFLICT DO NOTHING;
INSERT INTO alm.Familias (Familia, Division, Depto, Nombre) VALUES
 ('TRACN', 'MAQ', 'NUE', 'TRACTORES NUEVOS'), ('TRACU', 'MAQ', 'USA', 'TRACTORES USADOS'),
 ('RETRN', 'MAQ', 'NUE', 'RETROEXCAVADORAS NUEVAS'), ('RETRU', 'MAQ', 'USA', 'RETROEXCAVADORAS USADAS')
 ON CONFLICT DO NOTHING;
INSERT INTO Maquinaria (Id_Maquinaria, Id_Cliente, Serie, Articulo, Id_Marca, Id_Modelo, Comentarios, Id_Usuario,
  Es_Propia, Clasificacion, FechaAlta, Fum, Estatus) VALUES
 (0, '000000', '', '', 1, 1, '', 1, 0, 1, '2020-01-01', '2020-01-01', 0),
 (1, '000001', 'CAT416-0001', '', 2, 2, 'Unidad del cliente', 1, 0, 2, '2024-01-15', '2024-01-15 10:00', 1),
 (2, '000000', 'JD6110-0001', 'MJD6110-0001', 1, 1, 'Unidad propia', 1, 1, 1, '2024-02-01', '2024-02-01 12:30', 1)
 ON CONFLICT DO NOTHING;
SELECT setval(pg_get_serial_sequence('maquinaria', 'id_maquinaria'), GREATEST((SELECT max(Id_Maquinaria) FROM Maquinaria), 1));
INSERT INTO alm.Articulos (Articulo, Estatus, Codigo, CodigoProveedor, Division, Depto, Familia, Nombre, IVA, Marca,
  UnidadVta, Tipo, Origen, Fecha, Fum, Id_Usuario) VALUES
 ('MJD6110-0001', 'ACTIVO', 1, 'JD6110-0001', 'MAQ', 'NUE', 'TRACN', 'TRACTOR JOHN DEERE 6110J JD6110-0001', 16, '1',
  'PZA', 'AC FIJO', 'NACIONAL', '2024-02-01', '2024-02-01', 'ADMIN')
 ON CONFLICT DO NOTHING;
SELECT setval(pg_get_serial_sequence('marcas', 'id_marca'), GREATEST((SELECT max(Id_Marca) FROM Marcas), 1)),
       setval(pg_get_serial_sequence('tipomaquinaria', 'id_tipomaquinaria'), GREATEST((SELECT max(Id_TipoMaquinaria) FROM TipoMaquinaria), 1)),
       setval(pg_get_serial_sequence('modelomaquinaria', 'id_modelo'), GREATEST((SELECT max(Id_Modelo) FROM ModeloMaquinaria), 1));
