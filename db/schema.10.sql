-- issue 10: service orders (frmOrdenServicio) and their labour lines.
-- OrdenesServicio and TiposMO are only this piece's. PedidosTallerMO and Tipo_OrdenesServicio are
-- this piece's too, but FrmServicioTaller reads and writes them, so they are created IF NOT EXISTS
-- and every column is added the same way. The other tables the orders join belong to other pieces:
-- only the columns used here are added, with the owners' types.

-- the order types (FrmServicioTaller looks them up by Clasificacion = its TipoServicio)
CREATE TABLE IF NOT EXISTS Tipo_OrdenesServicio (Id_OS serial PRIMARY KEY);
ALTER TABLE Tipo_OrdenesServicio ADD COLUMN IF NOT EXISTS Clasificacion citext NOT NULL DEFAULT '';

-- the labour types (CboTipoMO) and the tax rate (%) their lines take
DROP TABLE IF EXISTS TiposMO CASCADE;
CREATE TABLE TiposMO (
    Id_TipoMO serial PRIMARY KEY,
    TipoMO citext NOT NULL UNIQUE,
    Iva numeric(6,2) NOT NULL DEFAULT 16
);

-- the service orders: Orden "OS" + 8-digit Folio; Estatus CAPTURA, EJECUCION, COMPROBACION,
-- FINALIZADO, CANCELADO; tempAccion the next step the list's button offers; PedidoTaller the MO
-- order its labour lines go to (the service's, or the order itself when the service has none)
DROP TABLE IF EXISTS OrdenesServicio CASCADE;
CREATE TABLE OrdenesServicio (
    Orden citext PRIMARY KEY,
    Folio integer NOT NULL UNIQUE,
    Id_Empresa citext NOT NULL,
    Tipo citext NOT NULL,
    Fecha timestamp NOT NULL,
    Id_Empleado integer NOT NULL,
    Concepto citext NOT NULL DEFAULT '',
    FolioCaso integer,
    MovimientoTaller citext,
    PedidoTaller citext NOT NULL DEFAULT '',
    Estatus citext NOT NULL DEFAULT 'CAPTURA',
    tempAccion citext,
    Renglones integer NOT NULL DEFAULT 0,
    Horas numeric(10,2) NOT NULL DEFAULT 0,
    Fum timestamp NOT NULL DEFAULT now(),
    Id_Usuario citext NOT NULL DEFAULT ''
);

-- the labour lines of an MO order (HrInicio/HrFin 24-hour 'HH:mm'; Estatus Activo or Eliminado)
CREATE TABLE IF NOT EXISTS PedidosTallerMO (
    Pedido citext NOT NULL,
    Renglon integer NOT NULL,
    PRIMARY KEY (Pedido, Renglon)
);
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Movimiento citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Orden citext;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Fecha date NOT NULL DEFAULT CURRENT_DATE;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Clasificacion citext;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Tipo citext;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Id_TipoMO integer NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Descripcion citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS HrInicio citext NOT NULL DEFAULT '00:00';
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS HrFin citext NOT NULL DEFAULT '00:00';
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Horas numeric(10,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS HorasFacturables numeric(10,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS PrecioVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS ImportePrecioVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Iva numeric(6,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS ImpIvaPrecioVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS SubtotalPrecioVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Id_Empleado integer NOT NULL DEFAULT 0;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'Activo';
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Fum timestamp NOT NULL DEFAULT now();
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Id_Usuario citext NOT NULL DEFAULT '';

-- other pieces' tables the orders read or update (issue 8: RecepcionMaquinaria, PedidosTaller;
-- issue 7: Casos; issue 3: the machinery catalogue)
CREATE TABLE IF NOT EXISTS RecepcionMaquinaria (
    Folio serial PRIMARY KEY,
    Movimiento citext NOT NULL UNIQUE
);
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_Maquinaria integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Concepto citext NOT NULL DEFAULT '';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_Empresa integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_sucursal_Taller integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_sucursal_Proveedor integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS TotalHorasReales numeric(12,2);
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS TotalHorasFacturables numeric(12,2);

CREATE TABLE IF NOT EXISTS PedidosTaller (Pedido citext PRIMARY KEY);
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Movimiento citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Tipo citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'CAPTURA';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Renglones integer NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS SubtotalPrecioVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS ImpuestosVenta numeric(14,2) NOT NULL DEFAULT 0;
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS TotalPrecioVenta numeric(14,2) NOT NULL DEFAULT 0;

CREATE TABLE IF NOT EXISTS Casos (Caso serial PRIMARY KEY);
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS FechaCreacion date NOT NULL DEFAULT CURRENT_DATE;
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS id_Cliente citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS ServicioTaller citext NOT NULL DEFAULT '0';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS TipoCaso citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS EstatusCaso citext NOT NULL DEFAULT 'ACTIVO';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Descripcion citext NOT NULL DEFAULT '';

CREATE TABLE IF NOT EXISTS Marcas (Id_Marca integer PRIMARY KEY);
ALTER TABLE Marcas ADD COLUMN IF NOT EXISTS Marca citext NOT NULL DEFAULT '';
CREATE TABLE IF NOT EXISTS TipoMaquinaria (Id_TipoMaquinaria integer PRIMARY KEY);
ALTER TABLE TipoMaquinaria ADD COLUMN IF NOT EXISTS TipoMaquinaria citext NOT NULL DEFAULT '';
CREATE TABLE IF NOT EXISTS ModeloMaquinaria (Id_Modelo integer PRIMARY KEY);
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS Modelo citext NOT NULL DEFAULT '';
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS Id_TipoMaquinaria integer;
CREATE TABLE IF NOT EXISTS Maquinaria (Id_Maquinaria serial PRIMARY KEY);
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Id_Cliente citext;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Serie citext NOT NULL DEFAULT '';
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Id_Marca integer;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Id_Modelo integer;
