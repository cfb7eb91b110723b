-- The plainest rows the program needs to start and be used.
INSERT INTO Gob_Empresas (Id_Empresa, Nombre, Domicilio, CiudadEdoPais, RFC, Telefono) VALUES
 ('DZA', 'Maquinaria del Norte SA de CV', 'Av. Industrial 100', 'Monterrey, NL, Mexico', 'MNO010101AAA', '8180000000'),
 ('DZB', 'Servicios Agricolas SA de CV', 'Carretera 57 km 10', 'Saltillo, Coah, Mexico', 'SAG020202BBB', '8440000000');
INSERT INTO Gob_Sucursales (Id_Sucursal, Nombre, Tipo) VALUES ('MTY', 'Monterrey', 'TALLER'), ('SAL', 'Saltillo', 'TALLER');
INSERT INTO Gob_Rel_DirEmpSuc (Id_Empresa, Id_Sucursal, Clave) VALUES ('DZA', 'MTY', '01'), ('DZA', 'SAL', '02'), ('DZB', 'SAL', '01');
INSERT INTO Gob_Usuarios (Usuario, Nombre, Grupo, Mail, Password) VALUES
 ('ADMIN', 'Administrador del Taller', 'TALLER', 'admin@taller.local', 'admin'),
 ('SUPER', 'Supervisor del Taller', 'SUPERVISOR', 'super@taller.local', 'super'),
 ('MGARZA', 'Maria Garza', 'TALLER', 'mgarza@taller.local', 'mgarza');
INSERT INTO Nom_Empleados (Clave, Nombre, Puesto) VALUES
 ('E001', 'Juan Perez', 'Mecanico'), ('E002', 'Pedro Lopez', 'Mecanico'), ('E003', 'Maria Garza', 'Almacenista');
INSERT INTO Clientes (Id_Cliente, Nombre, RFC, Direccion, Ciudad, Estatus) VALUES
 ('000000', 'Maquinaria del Norte (propia)', 'MNO010101AAA', 'Av. Industrial 100', 'Monterrey', 'NORMAL'),
 ('000001', 'Constructora Alfa', 'CAL030303CCC', 'Calle 1 #10', 'Monterrey', 'NORMAL'),
 ('000002', 'Agricola Beta', 'ABE040404DDD', 'Rancho 5', 'Saltillo', 'SUSPENDIDO');

-- Permission keys: SUPER authorises the supervisor prompts; ADMIN, the program's user, holds only
-- the keys checked without a supervisor prompt.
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

-- Logbook and tools: logbook classifications, departments and positions, the tool catalogue and its stock,
-- a workshop service of employee 1 with its quote and invoice, two logbook entries and two tool
-- assignments. Rows of shared tables use ids/codes 41-49.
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

-- Machinery catalogue: catalogue rows for the machinery forms (brands, types, models with their warehouse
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
INSERT INTO alm.Articulos (Articulo, Estatus, Codigo, CodigoProveedor, Division, Depto, Familia, Nombre, IVA, Marca,
  UnidadVta, Tipo, Origen, Fecha, Fum, Id_Usuario) VALUES
 ('MJD6110-0001', 'ACTIVO', 1, 'JD6110-0001', 'MAQ', 'NUE', 'TRACN', 'TRACTOR JOHN DEERE 6110J JD6110-0001', 16, '1',
  'PZA', 'AC FIJO', 'NACIONAL', '2024-02-01', '2024-02-01', 'ADMIN')
 ON CONFLICT DO NOTHING;
SELECT setval(pg_get_serial_sequence('marcas', 'id_marca'), GREATEST((SELECT max(Id_Marca) FROM Marcas), 1)),
       setval(pg_get_serial_sequence('tipomaquinaria', 'id_tipomaquinaria'), GREATEST((SELECT max(Id_TipoMaquinaria) FROM TipoMaquinaria), 1)),
       setval(pg_get_serial_sequence('modelomaquinaria', 'id_modelo'), GREATEST((SELECT max(Id_Modelo) FROM ModeloMaquinaria), 1));

-- Machinery movements and daily inspection: movement types, contracts and two inspection checklists to pick from.
INSERT INTO TiposMovimientoMaquinaria (Id_TipoMovimiento, TipoMovimiento) VALUES
 (1, 'ENTRADA'), (2, 'TRASLADO'), (3, 'PRESTAMO'), (4, 'DEMOSTRACION'), (5, 'RENTA'), (6, 'DEVOLUCION')
 ON CONFLICT DO NOTHING;
INSERT INTO Contratos (Contrato, Id_Cliente, Descripcion, FechaInicio, FechaFin) VALUES
 ('CT-0001', '000001', 'Renta de maquinaria con mantenimiento diario', '2024-01-01', '2030-12-31'),
 ('CT-0002', '000001', 'Mantenimiento preventivo de flotilla', '2024-06-01', '2030-12-31')
 ON CONFLICT DO NOTHING;
INSERT INTO InspeccionMaq (Serie, Folio, Id_Maquinaria, Tipo, Fecha, Horas, DeDir, DeCiudad, DeEdo, DePais, A, ADir, ACiudad, AEdo, APais, Chofer, TipoTransporte, Transporte, Placas) VALUES
 ('CHK', 1, 1, 'MOVIMIENTO', '2024-05-10 09:00', 1250, 'Av. Industrial 100', 'Monterrey', 'Nuevo Leon', 'Mexico', 'Calle 1 #10', 'Calle 1 #10', 'Monterrey', 'Nuevo Leon', 'Mexico', 'Jose Ruiz', 'PROPIO', 'Lowboy 01', 'RT-1234'),
 ('CHK', 2, 3, 'MOVIMIENTO', '2024-05-12 10:30', 830, 'Rancho 5', 'Saltillo', 'Coahuila', 'Mexico', 'Av. Industrial 100', 'Av. Industrial 100', 'Monterrey', 'Nuevo Leon', 'Mexico', 'Luis Gomez', 'CLIENTE', 'Plataforma', 'SX-5678')
 ON CONFLICT DO NOTHING;
INSERT INTO Folios_InspeccionMAQ (Serie, Folio, Id_Empleado) VALUES ('CHK', 1, 1), ('CHK', 2, 2) ON CONFLICT DO NOTHING;

-- Cases: CRM activity types, some contacts and cases.
INSERT INTO CRM_TiposActividades (Id_TipoActividad, Descripcion) VALUES
 (1, 'LLAMADA SALIENTE'), (2, 'LLAMADA ENTRANTE'), (3, 'CORREO'), (4, 'PERSONAL'), (5, 'WEB');
SELECT setval(pg_get_serial_sequence('crm_tiposactividades', 'id_tipoactividad'), 5);

INSERT INTO Contactos (Id_Contacto, Id_Cliente, Nombre) VALUES
 (1, '000001', 'Ing. Roberto Salinas'), (2, '000001', 'Lic. Ana Torres'), (3, '000002', 'Sr. Tomas Rios');
SELECT setval(pg_get_serial_sequence('contactos', 'id_contacto'), 3);

INSERT INTO Casos (Caso, FechaCreacion, Id_Empresa, Sucursal, id_Cliente, ServicioTaller, TipoCaso, EstatusCaso,
                   id_FolioServicio, Origen, Prioridad, ChecaVence, FechaVence, Descripcion, Genera, AsignadoA,
                   Id_MecanicoResponsable, Fum, id_Usuario) VALUES
 (1, CURRENT_DATE - 3, 'DZA', 'MTY', '000001', '0', 'PROBLEMA', 'ACTIVO', '0', 'TELEFONO', 'ALTA', 'NO', CURRENT_DATE - 3,
  'la retroexcavadora pierde aceite hidraulico', 1, 1, 0, now(), 'ADMIN'),
 (2, CURRENT_DATE - 10, 'DZA', 'MTY', '000002', '0', 'INFORMACION', 'FINALIZADO', '0', 'CORREO', 'NORMAL', 'NO', CURRENT_DATE - 10,
  'pide precios de refacciones', 1, 2, 0, now(), 'ADMIN');
SELECT setval(pg_get_serial_sequence('casos', 'caso'), GREATEST(2, (SELECT max(Caso) FROM Casos)));

-- Workshop services: three machines of the workshop, their inspection checklists and two services (one
-- FACTURABLE with its checklist, parts and labour orders; one GARANTIA without a checklist).
-- Machine 83's checklist IM-83 is free for a new reception. Rows use ids 81-83.

INSERT INTO Maquinaria (Id_Maquinaria, Id_Cliente, Id_Marca, Id_Modelo, Serie, SerieMotor, SerieTransmision, Es_Propia, Id_Usuario) VALUES
 (81, '000001', 2, 2, 'CAT416-0081', 'MOT-C7-0081', 'TRA-0081', 0, 1),
 (82, '000000', 1, 1, 'JD6110-0082', 'MOT-JD-0082', 'TRA-0082', 1, 1),
 (83, '000001', 2, 2, 'CAT416-0083', 'MOT-C7-0083', 'TRA-0083', 0, 1);
SELECT setval(pg_get_serial_sequence('maquinaria', 'id_maquinaria'), GREATEST((SELECT max(Id_Maquinaria) FROM Maquinaria), 1));

INSERT INTO Folios_InspeccionMAQ (Serie, Folio, Id_Empleado) VALUES ('IM', 81, 1), ('IM', 83, 1);
INSERT INTO InspeccionMaq (Serie, Folio, Id_Maquinaria, Movimiento, Tipo, Fecha, Horas, TipoTransporte, Transporte, Placas, Chofer,
  DeDir, DeCiudad, DeEdo, DePais, A, ADir, ACiudad, AEdo, APais) VALUES
 ('IM', 81, 81, 'ST0100000081', 'SERVICIO', CURRENT_DATE - 2, 1250, 'CLIENTE', 'CAMA BAJA', 'RB-1234', 'LUIS SOTO',
  'CALLE 1 #10', 'MONTERREY', 'NUEVO LEON', 'MEXICO', 'AV. INDUSTRIAL 100', 'AV. INDUSTRIAL 100', 'MONTERREY', 'NUEVO LEON', 'MEXICO'),
 ('IM', 83, 83, NULL, NULL, CURRENT_DATE - 1, 830, 'PROPIO', 'CAMA BAJA', 'RB-5678', 'JOSE RUIZ',
  'CALLE 1 #10', 'MONTERREY', 'NUEVO LEON', 'MEXICO', 'AV. INDUSTRIAL 100', 'AV. INDUSTRIAL 100', 'MONTERREY', 'NUEVO LEON', 'MEXICO');

INSERT INTO Casos (Caso, FechaCreacion, Id_Empresa, Sucursal, id_Cliente, ServicioTaller, TipoCaso, EstatusCaso, id_FolioServicio,
  Descripcion, Genera, AsignadoA, Id_MecanicoResponsable, Fum, id_Usuario) VALUES
 (81, CURRENT_DATE - 2, 'DZA', 'MTY', '000001', 'ST0100000081', 'SERVICIO TALLER', 'ACTIVO', '81', 'SERVICIO DE 1250 HORAS', 1, 1, 1, now(), 'ADMIN'),
 (82, CURRENT_DATE - 1, 'DZA', 'MTY', '000000', 'ST0100000082', 'SERVICIO TALLER', 'ACTIVO', '82', 'FALLA EN TOMA DE FUERZA', 1, 1, 2, now(), 'ADMIN');
SELECT setval(pg_get_serial_sequence('casos', 'caso'), GREATEST((SELECT max(Caso) FROM Casos), 1));

INSERT INTO RecepcionMaquinaria (Folio, Movimiento, Caso, Estatus, TipoServicio, Clasificacion, FechaRecepcion, FechaCompromiso,
  Id_Maquinaria, Concepto, id_Empleado, id_usuario_Recibio, Id_Usuario, Id_Empresa, Id_sucursal_Taller, Id_sucursal_Proveedor,
  NumPedidos, CantidadArticulos, TotalHorasReales, TotalHorasFacturables, CostoNeto, PrecioVentaNeto, AutorizaFactura, Accion,
  HorasServicio, Fum) VALUES
 (81, 'ST0100000081', 81, 'SERVICIO', 'FACTURABLE', 'PREVENTIVO', CURRENT_DATE - 2, CURRENT_DATE + 3, 81, 'SERVICIO DE 1250 HORAS',
  1, 3, 1, (SELECT Id FROM Gob_Empresas WHERE Id_Empresa = 'DZA'), (SELECT Id FROM Gob_Sucursales WHERE Id_Sucursal = 'MTY'),
  (SELECT Id FROM Gob_Sucursales WHERE Id_Sucursal = 'MTY'), 2, 1, 2, 2, 180, 1350, 0, 'PRE-FACTURAR', 4, now()),
 (82, 'ST0100000082', 82, 'SERVICIO', 'GARANTIA', 'CORRECTIVO', CURRENT_DATE - 1, CURRENT_DATE + 5, 82, 'FALLA EN TOMA DE FUERZA',
  2, 3, 1, (SELECT Id FROM Gob_Empresas WHERE Id_Empresa = 'DZA'), (SELECT Id FROM Gob_Sucursales WHERE Id_Sucursal = 'MTY'),
  (SELECT Id FROM Gob_Sucursales WHERE Id_Sucursal = 'SAL'), 0, 0, 0, 0, 0, 0, 0, 'FINALIZAR', 6, now());
SELECT setval('recepcionmaquinaria_folio_seq', GREATEST((SELECT max(Folio) FROM RecepcionMaquinaria), 1));

INSERT INTO PedidosTaller (Pedido, Id_Empresa, Id_Sucursal, Movimiento, Tipo, GrupoGastos, Folio, Fecha, Estatus, Confirmo, Renglones,
  Articulos, Cantidad, SubtotalCosto, SubtotalPrecioVenta, ImpuestosCosto, ImpuestosVenta, TotalCosto, TotalPrecioVenta, Moneda, TC,
  Fum, Id_Usuario, Id_Cliente, Version, CodigoAutorizacion, Autoriza) VALUES
 ('PR0100000081', 'DZA', 'MTY', 'ST0100000081', 'TALLER', 'TALLER', 81, CURRENT_DATE - 2, 'CAPTURA', 'NO', 1, 1, 1, 155.17, 387.93,
  24.83, 62.07, 180, 450, 'Pesos', 1, now(), 'ADMIN', '000001', 'NetVoficina', 0, NULL),
 ('MO0100000081', 'DZA', 'MTY', 'ST0100000081', 'MO', 'MO', 82, CURRENT_DATE - 2, 'ACTUALIZAD', 'SI', 1, 0, 0, 0, 775.86,
  0, 124.14, 0, 900, 'Pesos', 1, now(), 'ADMIN', '000001', 'NetVoficina', 0, 1);
INSERT INTO PedidosTallerDet (Pedido, Renglon, Articulo, Descripcion, Factura, Cotizacion, Estatus, Costo, PrecioVenta, ImporteCosto,
  ImportePrecioVenta, Iva, ImpIvaCosto, ImpIvaPrecioVenta, SubtotalCosto, SubtotalPrecioVenta, Pedida, Recibida, Pendiente, Devuelta) VALUES
 ('PR0100000081', 1, 'FIL-ACE-416', 'FILTRO DE ACEITE 416F', '', '', 'CAPTURA', 155.17, 387.93, 155.17, 387.93, 16, 24.83, 62.07,
  180, 450, 1, 0, 1, 0);
INSERT INTO PedidosTallerMO (Pedido, Renglon, Fecha, Clasificacion, Tipo, Descripcion, HrInicio, HrFin, Horas, HorasFacturables,
  PrecioVenta, ImportePrecioVenta, Iva, ImpIvaPrecioVenta, SubtotalPrecioVenta, Id_Empleado, Estatus, Id_Usuario, Movimiento) VALUES
 ('MO0100000081', 1, CURRENT_DATE - 1, 'PREVENTIVO', 'MECANICA', 'CAMBIO DE FILTROS Y ACEITE', '09:00', '11:00', 2, 2,
  387.93, 775.86, 16, 124.14, 900, 1, 'Activo', 'ADMIN', 'ST0100000081');

-- Parts orders: the purchase departments, the operation series that number the parts orders, the
-- articles an order may carry with their stock and prices in each branch, the purchase limit
-- groups and two purchase requests for frmBuscarPedido. Rows of shared tables use ids of their
-- own (articles *-9-*, provider 91, requests 900091-900093).
INSERT INTO DeptosCompra (Depto, Nombre) VALUES ('ALMACEN', 'ALMACEN DE REFACCIONES'), ('TRASLADOS', 'TRASLADOS DE MECANICOS');

-- the company's order counter (PEDIDO_TALLER, branch TODAS) and the series of the DZA branches;
-- DZA/MTY has no ACOND series, so a PROPIO service's first order offers to create it
INSERT INTO Operaciones (Id_Empresa, Id_Sucursal, Operacion, Serie, Folio) VALUES
 ('DZA', 'TODAS', 'PEDIDO_TALLER', 'PEDIDO_TALLER', 100),
 ('DZA', 'MTY', 'TALLER', 'TALLER', 0), ('DZA', 'MTY', 'TRASLADO', 'TRASLADO', 0), ('DZA', 'MTY', 'AUTONUMERO', 'AUTONUMERO', 0),
 ('DZA', 'SAL', 'GARANTIA', 'GARANTIA', 0), ('DZA', 'SAL', 'TRASLADO', 'TRASLADO', 0), ('DZA', 'SAL', 'AUTONUMERO', 'AUTONUMERO', 0);

-- inventory articles are received by the warehouse; the outside work (torno) is not
INSERT INTO alm.Articulos (Articulo, Nombre, Estatus, IVA, Inventariable) VALUES
 ('FIL-ACE-416', 'FILTRO DE ACEITE 416F', 'ACTIVO', 16, 1),
 ('REF-9-SELLOS', 'JUEGO DE SELLOS DE CILINDRO', 'ACTIVO', 16, 1),
 ('REF-9-TORNO', 'TRABAJO DE TORNO EXTERNO', 'ACTIVO', 16, 0),
 ('REF-9-GRASA', 'GRASA MULTIUSOS CUBETA 19 L', 'ACTIVO', 16, 0)
 ON CONFLICT DO NOTHING;
INSERT INTO alm.Existencias (Articulo, Id_Sucursal, Existencia, Costo, PrecioVenta) VALUES
 ('FIL-ACE-416', 'MTY', 12, 155.17, 387.93), ('FIL-ACE-416', 'SAL', 4, 155.17, 387.93),
 ('REF-9-SELLOS', 'MTY', 3, 820.00, 1450.00), ('REF-9-SELLOS', 'SAL', 1, 820.00, 1450.00),
 ('REF-9-TORNO', 'MTY', 0, 600.00, 1000.00), ('REF-9-TORNO', 'SAL', 0, 600.00, 1000.00),
 ('REF-9-GRASA', 'MTY', 20, 950.00, 1400.00);

INSERT INTO GruposLimites (Id_Empresa, Id_Sucursal, Grupo, Limite) VALUES
 ('DZA', 'MTY', 'REFACCIONES', 5000), ('DZA', 'MTY', 'SERVICIOS', 20000), ('DZA', 'SAL', 'REFACCIONES', 3000),
 ('DZB', 'SAL', 'FLETES', 8000);

INSERT INTO TareasAumentosLimites (idAumento, Solicitante, idResponsable) VALUES (1, 'ADMIN', 2);

INSERT INTO Proveedores (Proveedor, Nombre) VALUES (91, 'REFACCIONARIA DEL NORTE') ON CONFLICT DO NOTHING;
INSERT INTO Pedidos (Pedido, Fecha, Id_Empresa, Id_Sucursal, Formato, Proveedor, Estatus, LimiteCompras, Solicita, Articulos, Confirmo,
  Cantidad, Costo, ImpIva, Neto, Observ1, Observ2) VALUES
 ('900091', CURRENT_DATE, 'DZA', 'MTY', 'SOLICITUD', 91, 'Captura', 'REFACCIONES', 'ADMIN', 2, 'PENDIENTE', 3, 1000, 160, 1160,
  'SELLOS PARA RETRO', 'URGENTE'),
 ('900092', CURRENT_DATE, 'DZA', 'MTY', 'SOLICITUD', 91, 'Captura', 'SERVICIOS', 'ADMIN', 1, 'SI', 1, 500, 80, 580, 'TORNO', '');
INSERT INTO PedidosControl (Pedido, Fecha, Id_Empresa, Id_Sucursal, Proveedor, LimiteCompras, Solicita, Articulos, Confirmo,
  Cantidad, Costo, ImpIva, Neto) VALUES
 ('900093', CURRENT_DATE, 'DZA', 'SAL', 91, 'REFACCIONES', 'ADMIN', 1, 'PENDIENTE', 2, 300, 48, 348);

-- Service orders: the order types and the labour types.
INSERT INTO Tipo_OrdenesServicio (Id_OS, Clasificacion) VALUES
 (1, 'FACTURABLE'), (2, 'GARANTIA'), (3, 'REPROCESO'), (4, 'CONCESION'), (5, 'PROPIO'), (6, 'PDI'),
 (7, 'LIMPIEZA'), (8, 'CAPACITACION'), (9, 'TRASLADOS')
ON CONFLICT DO NOTHING;
SELECT setval(pg_get_serial_sequence('tipo_ordenesservicio', 'id_os'), (SELECT max(Id_OS) FROM Tipo_OrdenesServicio));

INSERT INTO TiposMO (Id_TipoMO, TipoMO, Iva) VALUES
 (1, 'MECANICA', 16), (2, 'ELECTRICA', 16), (3, 'HIDRAULICA', 16), (4, 'SOLDADURA', 16), (5, 'DIAGNOSTICO', 16)
ON CONFLICT DO NOTHING;
SELECT setval(pg_get_serial_sequence('tiposmo', 'id_tipomo'), (SELECT max(Id_TipoMO) FROM TiposMO));

-- Purchase orders against requisitions, and the commission rate of each labour type.
INSERT INTO Proveedores (Proveedor, Nombre, Estatus) VALUES
 (101, 'Refacciones del Norte', 'NORMAL'), (102, 'Aceites y Filtros SA', 'SUSPENDIDO')
 ON CONFLICT DO NOTHING;
INSERT INTO Pedidos (Pedido, Id_Empresa, Id_Sucursal, Formato, Proveedor, Concepto, Estatus) VALUES
 ('OC-1001', 'DZA', 'MTY', 'ORDEN', 101, 'Compra de filtros', 'CAPTURA')
 ON CONFLICT DO NOTHING;
INSERT INTO PedidosDet (Pedido, Renglon, Id_Empresa, Articulo, Descripcion, Pedida, Recibida, CantPendiente) VALUES
 ('OC-1001', 1, 'DZA', 'FIL-100', 'Filtro de aceite', 10, 0, 10),
 ('OC-1001', 2, 'DZA', 'FIL-200', 'Filtro de aire', 5, 0, 5)
 ON CONFLICT DO NOTHING;
INSERT INTO Requisiciones (Movimiento, Id_Empresa, Id_Sucursal, FolioCaso, MovimientoTaller, Solicita, Estatus) VALUES
 ('REQ-1', 'DZA', 'MTY', '1', 'SERV-1', 'ADMIN', 'ACTUALIZAD'),
 ('REQ-2', 'DZA', 'MTY', '', '', 'ADMIN', 'ACTUALIZAD');
INSERT INTO RequisicionesDet (Movimiento, Renglon, Articulo, Concepto, Pedida) VALUES
 ('REQ-1', 1, 'FIL-100', 'Filtro de aceite', 4),
 ('REQ-1', 2, 'FIL-200', 'Filtro de aire', 2),
 ('REQ-2', 1, 'FIL-100', 'Filtro de aceite', 3);
INSERT INTO ComisionesMO (Tipo, Porcentaje) VALUES ('MECANICA', 10), ('ELECTRICA', 12), ('HOJALATERIA', 8) ON CONFLICT DO NOTHING;
