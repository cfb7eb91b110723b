-- Issue 3: permission keys (SUPER authorises the supervisor prompts; ADMIN, the program's user,
-- holds only the keys checked without a supervisor prompt) and the machines frmSelMaquinaria
-- lists (the same rows as issue 5's seed, so either may load first).
INSERT INTO Gob_PermisosUsuarios (Id_Usuario, Permiso)
SELECT U.Id, P.Permiso FROM Gob_Usuarios U, (VALUES
 ('ELIMINA_ASIGHERAMIENTA'), ('ELIMINA_REG_BITACORA'), ('MODIFICA_MAQUINARIA'), ('ELIMINAR_MAQUINARIA'),
 ('SERVICIO_SIN_CHECKLIST'), ('MODIFICAR_SERVICIO'), ('ELIMINAR_SERVICIO'), ('MODIFICAR_CASO')) AS P (Permiso)
WHERE U.Usuario = 'SUPER'
ON CONFLICT DO NOTHING;
INSERT INTO Gob_PermisosUsuarios (Id_Usuario, Permiso)
SELECT U.Id, 'FINALIZAR_SERVICIO_' || T.Tipo FROM Gob_Usuarios U, (VALUES
 ('FACTURABLE'), ('PROPIO'), ('GARANTIA'), ('REPROCESO'), ('CONCESION'), ('PDI'), ('VTA_ANTICIPADA')) AS T (Tipo)
WHERE U.Usuario IN ('SUPER', 'ADMIN')
ON CONFLICT DO NOTHING;

INSERT INTO Marcas (Id_Marca, Marca) VALUES (1, 'JOHN DEERE'), (2, 'CATERPILLAR') ON CONFLICT DO NOTHING;
INSERT INTO TipoMaquinaria (Id_TipoMaquinaria, TipoMaquinaria) VALUES (1, 'TRACTOR'), (2, 'RETROEXCAVADORA') ON CONFLICT DO NOTHING;
INSERT INTO ModeloMaquinaria (Id_Modelo, Modelo, Id_TipoMaquinaria, Id_Marca,
  MNuevaDivision, MNuevaDepto, MNuevaFamilia, MUsadaDivision, MUsadaDepto, MUsadaFamilia) VALUES
 (1, '6110J', 1, 1, 'MAQ', 'NUE', 'TRACN', 'MAQ', 'USA', 'TRACU'),
 (2, '416F', 2, 2, 'MAQ', 'NUE', 'RETRN', 'MAQ', 'USA', 'RETRU')
 ON CONFLICT DO NOTHING;
INSERT INTO Maquinaria (Id_Maquinaria, Id_Cliente, Serie, Articulo, Id_Marca, Id_Modelo, Comentarios, Id_Usuario,
  Es_Propia, Clasificacion, FechaAlta, Fum, Estatus) VALUES
 (0, '000000', '', '', 1, 1, '', 1, 0, 1, '2020-01-01', '2020-01-01', 0),
 (1, '000001', 'CAT416-0001', '', 2, 2, 'Unidad del cliente', 1, 0, 2, '2024-01-15', '2024-01-15 10:00', 1),
 (2, '000000', 'JD6110-0001', 'MJD6110-0001', 1, 1, 'Unidad propia', 1, 1, 1, '2024-02-01', '2024-02-01 12:30', 1)
 ON CONFLICT DO NOTHING;
SELECT setval(pg_get_serial_sequence('maquinaria', 'id_maquinaria'), GREATEST((SELECT max(Id_Maquinaria) FROM Maquinaria), 1));
