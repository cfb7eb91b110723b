-- issue 9: the parts orders of a workshop service (FrmServicioTaller jobs 17-24), their article
-- lines (FrmPedidoArticulosTaller) and the purchase-request picker (frmBuscarPedido).
-- PedidosTaller/PedidosTallerDet/PedidosTallerMO are issue 8's tables and alm.Articulos issue 5's:
-- only the columns read or written here are added. The other tables are this piece's own.

-- the concept typed for an order (the TRASLADO concept, or the service's) and who asked for it
CREATE TABLE IF NOT EXISTS PedidosTaller (Pedido citext PRIMARY KEY);
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Id_Empresa citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Id_Sucursal citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Movimiento citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Tipo citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS GrupoGastos citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Folio integer NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Fecha timestamp NOT NULL DEFAULT now();
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'CAPTURA';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Confirmo citext NOT NULL DEFAULT 'NO';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Renglones integer NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Articulos integer NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Cantidad numeric(12,4) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS SubtotalCosto numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS SubtotalPrecioVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS ImpuestosCosto numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS ImpuestosVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS TotalCosto numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS TotalPrecioVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Moneda citext NOT NULL DEFAULT 'Pesos';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS TC numeric(10,4) NOT NULL DEFAULT 1;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Fum timestamp NOT NULL DEFAULT now();
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Id_Usuario citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Id_Cliente citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Version citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS CodigoAutorizacion integer;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Autoriza integer;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Concepto citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Solicita citext NOT NULL DEFAULT '';

CREATE TABLE IF NOT EXISTS PedidosTallerDet (Pedido citext NOT NULL, Renglon integer NOT NULL, PRIMARY KEY (Pedido, Renglon));
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS Articulo citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS Descripcion citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS Factura citext;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS Cotizacion citext;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'CAPTURA';
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS Costo numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS PrecioVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS ImporteCosto numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS ImportePrecioVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS Iva numeric(6,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS ImpIvaCosto numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS ImpIvaPrecioVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS SubtotalCosto numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS SubtotalPrecioVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS Pedida numeric(12,4) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS Recibida numeric(12,4) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS Pendiente numeric(12,4) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerDet ADD COLUMN IF NOT EXISTS Devuelta numeric(12,4) NOT NULL DEFAULT 0;

-- the articles (issue 5's catalogue): name, tax rate and whether the warehouse keeps them in stock
CREATE SCHEMA IF NOT EXISTS alm;
CREATE TABLE IF NOT EXISTS alm.Articulos (Articulo citext PRIMARY KEY);
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Nombre citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'ACTIVO';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS IVA numeric NOT NULL DEFAULT 0;
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Inventariable integer NOT NULL DEFAULT 1;

-- the stock of each article in each branch, with its cost and sale price there
DROP TABLE IF EXISTS alm.Existencias CASCADE;
CREATE TABLE alm.Existencias (
    Articulo citext NOT NULL,
    Id_Sucursal citext NOT NULL,
    Existencia numeric(12,4) NOT NULL DEFAULT 0,
    Costo numeric(14,2) NOT NULL DEFAULT 0,
    PrecioVenta numeric(14,2) NOT NULL DEFAULT 0,
    PRIMARY KEY (Articulo, Id_Sucursal)
);

-- the office system's operation series: the last folio of each operation of a company and branch
DROP TABLE IF EXISTS Operaciones CASCADE;
CREATE TABLE Operaciones (
    Id_Empresa citext NOT NULL,
    Id_Sucursal citext NOT NULL,
    Operacion citext NOT NULL,
    Serie citext NOT NULL DEFAULT '',
    Folio integer NOT NULL DEFAULT 0,
    Fum timestamp NOT NULL DEFAULT now(),
    PRIMARY KEY (Id_Empresa, Id_Sucursal, Operacion)
);

-- the departments that may order purchases (ALMACEN, TRASLADOS, ...)
DROP TABLE IF EXISTS DeptosCompra CASCADE;
CREATE TABLE DeptosCompra (
    Depto citext PRIMARY KEY,
    Nombre citext NOT NULL DEFAULT ''
);

-- the purchase limit groups of each company and branch (a request's LimiteCompras)
DROP TABLE IF EXISTS GruposLimites CASCADE;
CREATE TABLE GruposLimites (
    Id serial PRIMARY KEY,
    Id_Empresa citext NOT NULL,
    Id_Sucursal citext NOT NULL,
    Grupo citext NOT NULL,
    Limite numeric(14,2) NOT NULL DEFAULT 0
);

-- the raises of a purchase limit an order was authorised with (CodigoAutorizacion)
DROP TABLE IF EXISTS TareasAumentosLimites CASCADE;
CREATE TABLE TareasAumentosLimites (
    idAumento serial PRIMARY KEY,
    Solicitante citext NOT NULL DEFAULT '',
    idResponsable integer NOT NULL DEFAULT 0
);

-- purchase requests (Formato 'SOLICITUD'): Pedidos is issue 11's table, PedidosControl the
-- pre-finance system's copy
CREATE TABLE IF NOT EXISTS Proveedores (Proveedor integer PRIMARY KEY);
ALTER TABLE Proveedores ADD COLUMN IF NOT EXISTS Nombre citext NOT NULL DEFAULT '';
CREATE TABLE IF NOT EXISTS Pedidos (Pedido citext PRIMARY KEY);
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Fecha timestamp NOT NULL DEFAULT now();
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Id_Empresa citext NOT NULL DEFAULT '';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Id_Sucursal citext NOT NULL DEFAULT '';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Formato citext NOT NULL DEFAULT 'ORDEN';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Proveedor integer;
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'CAPTURA';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS LimiteCompras citext NOT NULL DEFAULT '';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Solicita citext NOT NULL DEFAULT '';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Articulos integer NOT NULL DEFAULT 0;
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Confirmo citext NOT NULL DEFAULT 'NO';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Cantidad numeric(12,4) NOT NULL DEFAULT 0;
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Costo numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS ImpIva numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Neto numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Observ1 citext NOT NULL DEFAULT '';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Observ2 citext NOT NULL DEFAULT '';

DROP TABLE IF EXISTS PedidosControl CASCADE;
CREATE TABLE PedidosControl (
    Pedido citext PRIMARY KEY,
    Fecha timestamp NOT NULL DEFAULT now(),
    Id_Empresa citext NOT NULL DEFAULT '',
    Id_Sucursal citext NOT NULL DEFAULT '',
    Formato citext NOT NULL DEFAULT 'SOLICITUD',
    Proveedor integer,
    Estatus citext NOT NULL DEFAULT 'Captura',
    LimiteCompras citext NOT NULL DEFAULT '',
    Solicita citext NOT NULL DEFAULT '',
    Articulos integer NOT NULL DEFAULT 0,
    Confirmo citext NOT NULL DEFAULT 'NO',
    Cantidad numeric(12,4) NOT NULL DEFAULT 0,
    Costo numeric(14,2) NOT NULL DEFAULT 0,
    ImpIva numeric(14,2) NOT NULL DEFAULT 0,
    Neto numeric(14,2) NOT NULL DEFAULT 0,
    Observ1 citext NOT NULL DEFAULT '',
    Observ2 citext NOT NULL DEFAULT ''
);
