-- Issue 4: logbook classifications, departments and positions, the tool catalogue and its stock,
-- a workshop service of employee 1 with its quote and invoice, two logbook entries and two tool
-- assignments. Rows of shared tables use ids/codes 41-49, deleted first.
INSERT INTO ClasificacionBitacora (Id_ClasificacionBitacora, Descripcion) VALUES
 (1, 'SERVICIO DE TALLER'), (2, 'PERMISOS'), (3, 'CAPACITACION'), (4, 'LIMPIEZA DE AREA');

INSERT INTO Nom_Departamentos (Cve_Depto, Descripcion) VALUES ('TALLER', 'TALLER DE SERVICIO'), ('ALMACEN', 'ALMACEN')
 ON CONFLICT DO NOTHING;
INSERT INTO Nom_Puestos (Id_Puesto, Descripcion) VALUES (1, 'MECANICO'), (2, 'ALMACENISTA') ON CONFLICT DO NOTHING;
UPDATE Nom_Empleados SET Cve_Depto = 'ALMACEN', Id_Puesto = 2 WHERE Clave = 'E003';

INSERT INTO Deptos (Depto, Nombre) VALUES ('HER', 'HERRAMIENTA'), ('REF', 'REFACCIONES');
INSERT INTO Tablas (Tabla, Clave, Campo1) VALUES ('tipoherramienta', 'HERRAMIENTA', 'HER');
INSERT INTO alm.Articulos (Articulo, Nombre, Depto, Estatus) VALUES
 ('HER-LLAVES-41', 'JUEGO DE LLAVES COMBINADAS', 'HER', 'ACTIVO'),
 ('HER-TORQUI-42', 'TORQUIMETRO 1/2', 'HER', 'ACTIVO'),
 ('HER-MULTIM-43', 'MULTIMETRO DIGITAL', 'HER', 'ACTIVO'),
 ('REF-BANDA-44', 'BANDA DE ALTERNADOR', 'REF', 'ACTIVO')
 ON CONFLICT DO NOTHING;
INSERT INTO alm.ExistenciasHerramienta (Articulo, Id_Sucursal, Existencia) VALUES
 ('HER-LLAVES-41', 'MTY', 5), ('HER-TORQUI-42', 'MTY', 2), ('HER-MULTIM-43', 'MTY', 0), ('HER-LLAVES-41', 'SAL', 3);
INSERT INTO AsigHerramienta (id_empleado, nom_empleado, id_articulo, descripcion, cantidad, comentarios, fum, usuario, estatus) VALUES
 (2, 'Pedro Lopez', 'HER-TORQUI-42', 'TORQUIMETRO 1/2', 1, 'PARA EL SERVICIO DE MOTOR', now() - interval '2 days', 'ADMIN', 1),
 (1, 'Juan Perez', 'HER-LLAVES-41', 'JUEGO DE LLAVES COMBINADAS', 1, '', now() - interval '9 days', 'ADMIN', 0);

DELETE FROM Bitacora WHERE Id_Registro IN (41, 42);
DELETE FROM Facturas WHERE Movimiento IN ('CO0100000041', 'FA0100000041');
DELETE FROM RecepcionMaquinaria WHERE Folio = 41 OR Movimiento = 'ST0100000041';
INSERT INTO RecepcionMaquinaria (Folio, Movimiento, Estatus, TipoServicio, FechaRecepcion, Id_Maquinaria, Concepto, id_Empleado, Id_sucursal_Taller)
 VALUES (41, 'ST0100000041', 'SERVICIO', 'FACTURABLE', CURRENT_DATE - 3, 1, 'AFINACION DE MOTOR', 1,
  (SELECT Id FROM Gob_Sucursales WHERE Id_Sucursal = 'MTY'));
SELECT setval('recepcionmaquinaria_folio_seq', GREATEST((SELECT max(Folio) FROM RecepcionMaquinaria), 1));
INSERT INTO Facturas (Movimiento, MovimientoTaller, Estatus, TipoDocto) VALUES
 ('CO0100000041', 'ST0100000041', 'NORMAL', 'COTIZACION'), ('FA0100000041', 'ST0100000041', 'NORMAL', 'FACTURA');
INSERT INTO Bitacora (Id_Registro, Id_Empleado, Id_Clasificacion, Fecha, HrInicio, HrFin, Descripcion, Servicio, Codigo, Id_Usuario, Fum,
  Clasificacion, Subclasificacion) VALUES
 (41, 1, 1, CURRENT_DATE - 1, '08:00', '10:30', 'CAMBIO DE BUJIAS Y FILTROS', 'ST0100000041', '',
  (SELECT Id FROM Gob_Usuarios WHERE Usuario = 'ADMIN'), now() - interval '1 day', 'SERVICIO DE TALLER', NULL),
 (42, 2, 2, CURRENT_DATE - 1, '09:00', '18:00', 'DIA DE VACACIONES', '', '',
  (SELECT Id FROM Gob_Usuarios WHERE Usuario = 'ADMIN'), now() - interval '1 day', 'PERMISOS', 'VACACIONES');
SELECT setval(pg_get_serial_sequence('bitacora', 'id_registro'), GREATEST((SELECT max(Id_Registro) FROM Bitacora), 1));
