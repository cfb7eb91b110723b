-- issue 8: three machines of the workshop, their inspection checklists and two services (one
-- FACTURABLE with its checklist, parts and labour orders; one GARANTIA without a checklist).
-- Machine 83's checklist IM-83 is free for a new reception. Rows use ids 81-83, deleted first.
DELETE FROM PedidosTallerMO WHERE Pedido IN ('MO0100000081');
DELETE FROM PedidosTallerDet WHERE Pedido IN ('PR0100000081', 'MO0100000081');
DELETE FROM PedidosTaller WHERE Pedido IN ('PR0100000081', 'MO0100000081');
DELETE FROM RecepcionMaquinaria WHERE Folio IN (81, 82) OR Movimiento IN ('ST0100000081', 'ST0100000082');
DELETE FROM Casos WHERE Caso IN (81, 82);
DELETE FROM InspeccionMaq WHERE Serie = 'IM' AND Folio IN (81, 83);
DELETE FROM Folios_InspeccionMAQ WHERE Serie = 'IM' AND Folio IN (81, 83);
DELETE FROM Maquinaria WHERE Id_Maquinaria IN (81, 82, 83);

INSERT INTO Maquinaria (Id_Maquinaria, Id_Cliente, Id_Marca, Id_Modelo, Serie, SerieMotor, SerieTransmision, Es_Propia) VALUES
 (81, '000001', 2, 2, 'CAT416-0081', 'MOT-C7-0081', 'TRA-0081', 0),
 (82, '000000', 1, 1, 'JD6110-0082', 'MOT-JD-0082', 'TRA-0082', 1),
 (83, '000001', 2, 2, 'CAT416-0083', 'MOT-C7-0083', 'TRA-0083', 0);

INSERT INTO Folios_InspeccionMAQ (Serie, Folio, Id_Empleado) VALUES ('IM', 81, 1), ('IM', 83, 1);
INSERT INTO InspeccionMaq (Serie, Folio, Id_Maquinaria, Movimiento, Tipo, Fecha, Horas, TipoTransporte, Transporte, Placas, Chofer,
  DeDir, DeCiudad, DeEdo, DePais, ADir, ACiudad, AEdo, APais, Puntos, Observaciones) VALUES
 ('IM', 81, 81, 'ST0100000081', 'SERVICIO', CURRENT_DATE - 2, 1250, 'CLIENTE', 'CAMA BAJA', 'RB-1234', 'LUIS SOTO',
  'CALLE 1 #10', 'MONTERREY', 'NUEVO LEON', 'MEXICO', 'AV. INDUSTRIAL 100', 'MONTERREY', 'NUEVO LEON', 'MEXICO',
  'LUCES|MOTOR|SISTEMA HIDRAULICO', 'FUGA LEVE EN CILINDRO DEL BRAZO'),
 ('IM', 83, 83, NULL, NULL, CURRENT_DATE - 1, 830, 'PROPIO', 'CAMA BAJA', 'RB-5678', 'JOSE RUIZ',
  'CALLE 1 #10', 'MONTERREY', 'NUEVO LEON', 'MEXICO', 'AV. INDUSTRIAL 100', 'MONTERREY', 'NUEVO LEON', 'MEXICO',
  'LUCES|LLANTAS / ORUGAS', '');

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
  PrecioVenta, ImportePrecioVenta, Iva, ImpIvaPrecioVenta, SubtotalPrecioVenta, Id_Empleado, Estatus, Id_Usuario) VALUES
 ('MO0100000081', 1, CURRENT_DATE - 1, 'PREVENTIVO', 'MECANICA', 'CAMBIO DE FILTROS Y ACEITE', '09:00', '11:00', 2, 2,
  387.93, 775.86, 16, 124.14, 900, 1, 'Activo', 'ADMIN');
