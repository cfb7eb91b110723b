INSERT INTO Proveedores (Proveedor, Nombre, Estatus) VALUES
 (101, 'Refacciones del Norte', 'NORMAL'), (102, 'Aceites y Filtros SA', 'SUSPENDIDO')
 ON CONFLICT DO NOTHING;
INSERT INTO Pedidos (Pedido, Id_Empresa, Id_Sucursal, Formato, Proveedor, Concepto, Estatus) VALUES
 ('OC-1001', 'DZA', 'MTY', 'ORDEN', 101, 'Compra de filtros', 'CAPTURA')
 ON CONFLICT DO NOTHING;
-- the order-line query of FrmRel_OC_Requisicion reads the lines of company MIDAZA
INSERT INTO PedidosDet (Pedido, Renglon, Id_Empresa, Articulo, Descripcion, Pedida, Recibida, CantPendiente) VALUES
 ('OC-1001', 1, 'MIDAZA', 'FIL-100', 'Filtro de aceite', 10, 0, 10),
 ('OC-1001', 2, 'MIDAZA', 'FIL-200', 'Filtro de aire', 5, 0, 5)
 ON CONFLICT DO NOTHING;
INSERT INTO Requisiciones (Movimiento, Id_Empresa, Id_Sucursal, FolioCaso, MovimientoTaller, Solicita, Estatus) VALUES
 ('REQ-1', 'DZA', 'MTY', '1', 'SERV-1', 'ADMIN', 'ACTUALIZAD'),
 ('REQ-2', 'DZA', 'MTY', '', '', 'ADMIN', 'ACTUALIZAD');
INSERT INTO RequisicionesDet (Movimiento, Renglon, Articulo, Concepto, Pedida) VALUES
 ('REQ-1', 1, 'FIL-100', 'Filtro de aceite', 4),
 ('REQ-1', 2, 'FIL-200', 'Filtro de aire', 2),
 ('REQ-2', 1, 'FIL-100', 'Filtro de aceite', 3);
INSERT INTO ComisionesMO (Tipo, Porcentaje) VALUES ('MECANICA', 10), ('ELECTRICA', 12), ('HOJALATERIA', 8) ON CONFLICT DO NOTHING;
