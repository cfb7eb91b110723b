-- issue 9: the purchase departments, the operation series that number the parts orders, the
-- articles an order may carry with their stock and prices in each branch, the purchase limit
-- groups and two purchase requests for frmBuscarPedido. Rows of shared tables use ids of this
-- piece (articles *-9-*, provider 91, requests 900091-900093), deleted first.
INSERT INTO DeptosCompra (Depto, Nombre) VALUES ('ALMACEN', 'ALMACEN DE REFACCIONES'), ('TRASLADOS', 'TRASLADOS DE MECANICOS');

-- the company's order counter (PEDIDO_TALLER, branch TODAS) and the series of the DZA branches;
-- DZA/MTY has no ACOND series, so a PROPIO service's first order offers to create it
INSERT INTO Operaciones (Id_Empresa, Id_Sucursal, Operacion, Serie, Folio) VALUES
 ('DZA', 'TODAS', 'PEDIDO_TALLER', 'PEDIDO_TALLER', 100),
 ('DZA', 'MTY', 'TALLER', 'TALLER', 0), ('DZA', 'MTY', 'TRASLADO', 'TRASLADO', 0), ('DZA', 'MTY', 'AUTONUMERO', 'AUTONUMERO', 0),
 ('DZA', 'SAL', 'GARANTIA', 'GARANTIA', 0), ('DZA', 'SAL', 'TRASLADO', 'TRASLADO', 0), ('DZA', 'SAL', 'AUTONUMERO', 'AUTONUMERO', 0);

-- inventory articles are received by the warehouse; the outside work (torno) is not
DELETE FROM alm.Articulos WHERE Articulo IN ('REF-9-SELLOS', 'REF-9-TORNO', 'REF-9-GRASA');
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

DELETE FROM Pedidos WHERE Pedido IN ('900091', '900092');
INSERT INTO Proveedores (Proveedor, Nombre) VALUES (91, 'REFACCIONARIA DEL NORTE') ON CONFLICT DO NOTHING;
INSERT INTO Pedidos (Pedido, Fecha, Id_Empresa, Id_Sucursal, Formato, Proveedor, Estatus, LimiteCompras, Solicita, Articulos, Confirmo,
  Cantidad, Costo, ImpIva, Neto, Observ1, Observ2) VALUES
 ('900091', CURRENT_DATE, 'DZA', 'MTY', 'SOLICITUD', 91, 'Captura', 'REFACCIONES', 'ADMIN', 2, 'PENDIENTE', 3, 1000, 160, 1160,
  'SELLOS PARA RETRO', 'URGENTE'),
 ('900092', CURRENT_DATE, 'DZA', 'MTY', 'SOLICITUD', 91, 'Captura', 'SERVICIOS', 'ADMIN', 1, 'SI', 1, 500, 80, 580, 'TORNO', '');
INSERT INTO PedidosControl (Pedido, Fecha, Id_Empresa, Id_Sucursal, Proveedor, LimiteCompras, Solicita, Articulos, Confirmo,
  Cantidad, Costo, ImpIva, Neto) VALUES
 ('900093', CURRENT_DATE, 'DZA', 'SAL', 91, 'REFACCIONES', 'ADMIN', 1, 'PENDIENTE', 2, 300, 48, 348);
