-- issue 7: cases (frmAbcCasos, frmAltaCasos and their dialogs).
-- Casos, Casos_Llamadas, Casos_Observaciones, Contactos and CRM_TiposActividades are this piece's own
-- tables. Casos is also read by FrmServicioTaller/frmOrdenServicio, so it is created IF NOT EXISTS.

CREATE TABLE IF NOT EXISTS Casos (
    Caso serial PRIMARY KEY,
    FechaCreacion date NOT NULL DEFAULT CURRENT_DATE
);
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS FechaCreacion date NOT NULL DEFAULT CURRENT_DATE;
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Id_Empresa citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Sucursal citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS id_Cliente citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS ServicioTaller citext NOT NULL DEFAULT '0';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS TipoCaso citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS EstatusCaso citext NOT NULL DEFAULT 'ACTIVO';
-- = RecepcionMaquinaria.Folio (0: none)
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS id_FolioServicio integer NOT NULL DEFAULT 0;
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Origen citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Prioridad citext NOT NULL DEFAULT 'NORMAL';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS ChecaVence citext NOT NULL DEFAULT 'NO';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS FechaVence date NOT NULL DEFAULT CURRENT_DATE;
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Descripcion citext NOT NULL DEFAULT '';
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Genera integer NOT NULL DEFAULT 0;
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS AsignadoA integer NOT NULL DEFAULT 0;
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Id_MecanicoResponsable integer NOT NULL DEFAULT 0;
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS Fum timestamp NOT NULL DEFAULT now();
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS id_Usuario citext NOT NULL DEFAULT '';

DROP TABLE IF EXISTS Casos_Llamadas CASCADE;
CREATE TABLE Casos_Llamadas (
    Id serial PRIMARY KEY,
    Caso integer NOT NULL,
    Fecha date NOT NULL DEFAULT CURRENT_DATE,
    Tipo citext NOT NULL DEFAULT '',
    Id_Contacto integer,
    Observaciones citext NOT NULL DEFAULT '',
    id_Usuario citext NOT NULL DEFAULT '',
    Fum timestamp NOT NULL DEFAULT now()
);

DROP TABLE IF EXISTS Casos_Observaciones CASCADE;
CREATE TABLE Casos_Observaciones (
    Id serial PRIMARY KEY,
    Caso integer NOT NULL,
    Fecha date NOT NULL DEFAULT CURRENT_DATE,
    Observacion citext NOT NULL DEFAULT '',
    id_Usuario citext NOT NULL DEFAULT '',
    Fum timestamp NOT NULL DEFAULT now()
);

-- the clients' contacts a call is made with
DROP TABLE IF EXISTS Contactos CASCADE;
CREATE TABLE Contactos (
    Id_Contacto serial PRIMARY KEY,
    Id_Cliente citext NOT NULL,
    Nombre citext NOT NULL DEFAULT ''
);

-- the CRM activity types (frmAbcCasos.LstTiposActividades)
DROP TABLE IF EXISTS CRM_TiposActividades CASCADE;
CREATE TABLE CRM_TiposActividades (
    Id_TipoActividad serial PRIMARY KEY,
    Descripcion citext NOT NULL
);

-- frmAbcCasos' reports name the companies and branches Empresas/Sucursales (Id, Id_Empresa code,
-- Empresa name / Id, Id_Sucursal code, Id_Empresa code): the same rows as Gob_Empresas/Gob_Sucursales.
CREATE OR REPLACE VIEW Empresas AS
    SELECT E.Id, E.Id_Empresa, E.Nombre AS Empresa FROM Gob_Empresas E;
CREATE OR REPLACE VIEW Sucursales AS
    SELECT S.Id, S.Id_Sucursal, R.Id_Empresa, S.Nombre
    FROM Gob_Sucursales S INNER JOIN Gob_Rel_DirEmpSuc R ON R.Id_Sucursal = S.Id_Sucursal;

-- Tables of other pieces the case detail and its reports read (issue 8 owns RecepcionMaquinaria,
-- PedidosTaller, PedidosTallerDet; issue 5 alm.Articulos; Bitacora is FrmBitacora's): only the
-- columns read here, with the owners' types.
CREATE TABLE IF NOT EXISTS RecepcionMaquinaria (
    Folio serial PRIMARY KEY,
    Movimiento citext NOT NULL UNIQUE
);
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'SERVICIO';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS TipoServicio citext NOT NULL DEFAULT '';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS FechaRecepcion timestamp NOT NULL DEFAULT now();
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_Maquinaria integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Concepto citext NOT NULL DEFAULT '';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Comentarios citext;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS id_Empleado integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS id_usuario_Recibio integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_Empresa integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_sucursal_Taller integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_sucursal_Proveedor integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS NumPedidos integer;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS CantidadArticulos numeric(12,4);
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS CostoNeto numeric(14,2);

CREATE TABLE IF NOT EXISTS PedidosTaller (
    Pedido citext PRIMARY KEY
);
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Movimiento citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Tipo citext NOT NULL DEFAULT '';
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Fecha timestamp NOT NULL DEFAULT now();
ALTER TABLE PedidosTaller ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'CAPTURA';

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

-- the mechanics' hours log
CREATE TABLE IF NOT EXISTS Bitacora (
    Id_Registro serial PRIMARY KEY
);
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Fecha date NOT NULL DEFAULT CURRENT_DATE;
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Id_Empleado integer NOT NULL DEFAULT 0;
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS HrInicio time NOT NULL DEFAULT '00:00';
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS HrFin time NOT NULL DEFAULT '00:00';
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Descripcion citext NOT NULL DEFAULT '';
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Fum timestamp NOT NULL DEFAULT now();
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Servicio citext;
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS id_Usuario integer NOT NULL DEFAULT 0;

-- frmAbcCasos names the articles catalogue without its schema
CREATE SCHEMA IF NOT EXISTS alm;
CREATE TABLE IF NOT EXISTS alm.Articulos (Articulo citext PRIMARY KEY);
CREATE OR REPLACE VIEW Articulos AS SELECT * FROM alm.Articulos;
