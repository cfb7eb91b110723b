-- issue 8: workshop services (FrmServicioTaller part 1) and the machine inspection checklist.
-- RecepcionMaquinaria, PedidosTaller and PedidosTallerDet are this piece's own tables, but other
-- forms read and write them too, so they are created IF NOT EXISTS and every column is added the
-- same way. The other tables the service list joins belong to other pieces: only the columns this
-- piece uses are added here.

-- a workshop service: the reception of a machine (the service movement)
CREATE TABLE IF NOT EXISTS RecepcionMaquinaria (
    Folio serial PRIMARY KEY,
    Movimiento citext NOT NULL UNIQUE
);
CREATE SEQUENCE IF NOT EXISTS recepcionmaquinaria_folio_seq;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Folio integer NOT NULL DEFAULT nextval('recepcionmaquinaria_folio_seq');
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Movimiento citext NOT NULL DEFAULT '';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Caso integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'SERVICIO';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS TipoServicio citext NOT NULL DEFAULT '';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Clasificacion citext NOT NULL DEFAULT '';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS FechaRecepcion timestamp NOT NULL DEFAULT now();
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS FechaCompromiso timestamp NOT NULL DEFAULT now();
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_Maquinaria integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Concepto citext NOT NULL DEFAULT '';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Comentarios citext;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS id_Empleado integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS id_usuario_Recibio integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_Usuario integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_Empresa integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_sucursal_Taller integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_sucursal_Proveedor integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS NumPedidos integer;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS CantidadArticulos numeric(12,4);
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS TotalHorasReales numeric(12,2);
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS TotalHorasFacturables numeric(12,2);
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS CostoNeto numeric(14,2);
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS PrecioVentaNeto numeric(14,2);
-- 1 once the service was sent to invoicing (read as "1" by FrmServicioTaller)
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS AutorizaFactura integer NOT NULL DEFAULT 0;
-- the next billing action the list offers: PRE-FACTURAR or FINALIZAR
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Accion citext NOT NULL DEFAULT '';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS HorasServicio numeric(10,2);
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Fum timestamp NOT NULL DEFAULT now();

-- parts orders of a service and their lines
CREATE TABLE IF NOT EXISTS PedidosTaller (
    Pedido citext PRIMARY KEY
);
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

CREATE TABLE IF NOT EXISTS PedidosTallerDet (
    Pedido citext NOT NULL,
    Renglon integer NOT NULL,
    PRIMARY KEY (Pedido, Renglon)
);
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

-- labour lines of a service's MO order (issue 10's table, with its types; the services count them)
CREATE TABLE IF NOT EXISTS PedidosTallerMO (
    Pedido citext NOT NULL,
    Renglon integer NOT NULL,
    PRIMARY KEY (Pedido, Renglon)
);
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Fecha date NOT NULL DEFAULT CURRENT_DATE;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Clasificacion citext;
ALTER TABLE PedidosTallerMO ADD COLUMN IF NOT EXISTS Tipo citext;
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

-- the machine inspection checklists (issue 6's tables) and the columns FrmInspeccionMaquinaria shows
CREATE TABLE IF NOT EXISTS Folios_InspeccionMAQ (
    Serie citext NOT NULL,
    Folio integer NOT NULL,
    PRIMARY KEY (Serie, Folio)
);
ALTER TABLE Folios_InspeccionMAQ ADD COLUMN IF NOT EXISTS Id_Empleado integer NOT NULL DEFAULT 0;

CREATE TABLE IF NOT EXISTS InspeccionMaq (
    Serie citext NOT NULL,
    Folio integer NOT NULL,
    PRIMARY KEY (Serie, Folio)
);
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS Id_Maquinaria integer NOT NULL DEFAULT 0;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS Movimiento citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS Tipo citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS Fecha timestamp NOT NULL DEFAULT now();
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS Horas numeric(10,2);
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS DeDir citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS DeCiudad citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS DeEdo citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS DePais citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS ADir citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS ACiudad citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS AEdo citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS APais citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS Chofer citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS TipoTransporte citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS Transporte citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS Placas citext;
-- the points checked, separated by "|", and the inspector's remarks
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS Puntos citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS Observaciones citext;

-- the catalogue the service list joins (issue 3's and 5's tables)
CREATE TABLE IF NOT EXISTS Marcas (Id_Marca serial PRIMARY KEY);
ALTER TABLE Marcas ADD COLUMN IF NOT EXISTS Marca citext NOT NULL DEFAULT '';
CREATE TABLE IF NOT EXISTS TipoMaquinaria (Id_TipoMaquinaria serial PRIMARY KEY);
ALTER TABLE TipoMaquinaria ADD COLUMN IF NOT EXISTS TipoMaquinaria citext NOT NULL DEFAULT '';
CREATE TABLE IF NOT EXISTS ModeloMaquinaria (Id_Modelo serial PRIMARY KEY);
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS Id_TipoMaquinaria integer NOT NULL DEFAULT 0;
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS Modelo citext NOT NULL DEFAULT '';
CREATE TABLE IF NOT EXISTS Maquinaria (Id_Maquinaria serial PRIMARY KEY);
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Id_Cliente citext NOT NULL DEFAULT '';
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Id_Marca integer NOT NULL DEFAULT 0;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Id_Modelo integer NOT NULL DEFAULT 0;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Serie citext NOT NULL DEFAULT '';
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS SerieMotor citext;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS SerieTransmision citext;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Es_Propia integer NOT NULL DEFAULT 0;

-- the client's address parts the work sheet prints
ALTER TABLE Clientes ADD COLUMN IF NOT EXISTS EntreCalles citext NOT NULL DEFAULT '';
ALTER TABLE Clientes ADD COLUMN IF NOT EXISTS Colonia citext NOT NULL DEFAULT '';
ALTER TABLE Clientes ADD COLUMN IF NOT EXISTS Edo citext NOT NULL DEFAULT '';
ALTER TABLE Clientes ADD COLUMN IF NOT EXISTS Pais citext NOT NULL DEFAULT '';
ALTER TABLE Clientes ADD COLUMN IF NOT EXISTS CPostal citext NOT NULL DEFAULT '';

-- the cases of the services (issue 7's tables; a reception opens a SERVICIO TALLER case)
CREATE TABLE IF NOT EXISTS Casos (Caso serial PRIMARY KEY);
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS FechaCreacion date NOT NULL DEFAULT CURRENT_DATE;
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Id_Empresa citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Sucursal citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS id_Cliente citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS ServicioTaller citext NOT NULL DEFAULT '0';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS TipoCaso citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS EstatusCaso citext NOT NULL DEFAULT 'ACTIVO';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS id_FolioServicio citext NOT NULL DEFAULT '0';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Descripcion citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Genera integer NOT NULL DEFAULT 0;
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Id_MecanicoResponsable integer NOT NULL DEFAULT 0;
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Fum timestamp NOT NULL DEFAULT now();
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS id_Usuario citext NOT NULL DEFAULT '';
CREATE TABLE IF NOT EXISTS Casos_Llamadas (Id serial PRIMARY KEY);
ALTER TABLE Casos_Llamadas ADD COLUMN IF NOT EXISTS Caso integer NOT NULL DEFAULT 0;
CREATE TABLE IF NOT EXISTS Casos_Observaciones (Id serial PRIMARY KEY);
ALTER TABLE Casos_Observaciones ADD COLUMN IF NOT EXISTS Caso integer NOT NULL DEFAULT 0;

-- the service types (issue 10's table), read by the reception's TraerDatos
CREATE TABLE IF NOT EXISTS Tipo_OrdenesServicio (Id_OS serial PRIMARY KEY);
ALTER TABLE Tipo_OrdenesServicio ADD COLUMN IF NOT EXISTS Clasificacion citext NOT NULL DEFAULT '';
