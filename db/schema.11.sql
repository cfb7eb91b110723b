-- Purchase orders against requisitions (FrmRel_OC_Requisicion) and mechanics' commissions.

CREATE TABLE IF NOT EXISTS Proveedores (Proveedor integer PRIMARY KEY);
ALTER TABLE Proveedores ADD COLUMN IF NOT EXISTS Nombre citext NOT NULL DEFAULT '';
ALTER TABLE Proveedores ADD COLUMN IF NOT EXISTS Tipo citext NOT NULL DEFAULT 'PROVEEDOR';
ALTER TABLE Proveedores ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'NORMAL';

-- purchase orders and requests (Formato 'ORDEN' or 'SOLICITUD')
CREATE TABLE IF NOT EXISTS Pedidos (Pedido citext PRIMARY KEY);
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Fecha timestamp NOT NULL DEFAULT now();
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Id_Empresa citext NOT NULL DEFAULT '';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Id_Sucursal citext NOT NULL DEFAULT '';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Formato citext NOT NULL DEFAULT 'ORDEN';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Proveedor integer;
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Concepto citext NOT NULL DEFAULT '';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Requisicion citext NOT NULL DEFAULT '';
ALTER TABLE Pedidos ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'CAPTURA';

CREATE TABLE IF NOT EXISTS PedidosDet (Pedido citext NOT NULL, Renglon integer NOT NULL, PRIMARY KEY (Pedido, Renglon));
ALTER TABLE PedidosDet ADD COLUMN IF NOT EXISTS Id_Empresa citext NOT NULL DEFAULT '';
ALTER TABLE PedidosDet ADD COLUMN IF NOT EXISTS Articulo citext NOT NULL DEFAULT '';
ALTER TABLE PedidosDet ADD COLUMN IF NOT EXISTS Descripcion citext NOT NULL DEFAULT '';
ALTER TABLE PedidosDet ADD COLUMN IF NOT EXISTS Pedida numeric(12,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosDet ADD COLUMN IF NOT EXISTS Recibida numeric(12,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosDet ADD COLUMN IF NOT EXISTS CantPendiente numeric(12,2) NOT NULL DEFAULT 0;

DROP TABLE IF EXISTS RelOC_Requisicion, RequisicionesDet, Requisiciones CASCADE;
CREATE TABLE Requisiciones (
    Movimiento citext PRIMARY KEY,
    Id_Empresa citext NOT NULL,
    Id_Sucursal citext NOT NULL,
    Fecha timestamp NOT NULL DEFAULT now(),
    FolioCaso citext NOT NULL DEFAULT '',
    MovimientoTaller citext NOT NULL DEFAULT '',
    Solicita citext NOT NULL DEFAULT '',
    Estatus citext NOT NULL DEFAULT 'CAPTURA'
);
CREATE TABLE RequisicionesDet (
    Movimiento citext NOT NULL REFERENCES Requisiciones,
    Renglon integer NOT NULL,
    Articulo citext NOT NULL,
    Concepto citext NOT NULL DEFAULT '',
    Pedida numeric(12,2) NOT NULL,
    PRIMARY KEY (Movimiento, Renglon)
);
-- each link of a requisition line to a purchase-order line, with the quantity it covers
CREATE TABLE RelOC_Requisicion (
    Requisicion citext NOT NULL,
    ArticuloReq citext NOT NULL,
    RenglonReq integer NOT NULL,
    Pedido citext NOT NULL,
    ArticuloOC citext NOT NULL,
    RenglonOC integer NOT NULL,
    Cantidad numeric(12,2) NOT NULL,
    Fecha timestamp NOT NULL DEFAULT now()
);

-- commission rate of each labour type, in percent of the invoiced labour
DROP TABLE IF EXISTS ComisionesMO;
CREATE TABLE ComisionesMO (
    Tipo citext PRIMARY KEY,
    Porcentaje numeric(5,2) NOT NULL
);
-- what the commissions read of the workshop's services, labour lines and invoices
CREATE TABLE IF NOT EXISTS RecepcionMaquinaria (Folio serial PRIMARY KEY, Movimiento citext NOT NULL UNIQUE);
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Caso integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS TipoServicio citext NOT NULL DEFAULT '';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'SERVICIO';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_Empresa integer NOT NULL DEFAULT 0;
CREATE TABLE IF NOT EXISTS PedidosTaller (Pedido citext PRIMARY KEY);
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Movimiento citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Moneda citext NOT NULL DEFAULT 'Pesos';
CREATE TABLE IF NOT EXISTS PedidosTallerMO (Pedido citext NOT NULL, Renglon integer NOT NULL, PRIMARY KEY (Pedido, Renglon));
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Fecha date NOT NULL DEFAULT CURRENT_DATE;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Clasificacion citext;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Tipo citext;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Descripcion citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Horas numeric(12,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS HorasFacturables numeric(12,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS PrecioVenta numeric(12,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS ImportePrecioVenta numeric(12,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS SubtotalPrecioVenta numeric(12,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Id_Empleado integer NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'Activo';
CREATE TABLE IF NOT EXISTS Facturas (Movimiento citext PRIMARY KEY);
ALTER TABLE Facturas ADD COLUMN IF NOT EXISTS MovimientoTaller citext;
ALTER TABLE Facturas ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'NORMAL';
ALTER TABLE Facturas ADD COLUMN IF NOT EXISTS TipoDocto citext NOT NULL DEFAULT 'FACTURA';
