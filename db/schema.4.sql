SET client_min_messages = warning;
-- Issue 4 (FrmBitacora, FrmAsigHerramienta): the mechanics' logbook, its classifications, the tool
-- assignments and the tool stock, plus the columns of shared tables their SQL reads. Tables only
-- these forms use are dropped and made anew; shared ones are created only if missing and get each
-- column with ADD COLUMN IF NOT EXISTS (the types their owners use).

-- employees' department, position and branch (the logbook joins them; the tool stock is per branch)
ALTER TABLE Nom_Empleados ADD COLUMN IF NOT EXISTS Cve_Depto citext NOT NULL DEFAULT 'TALLER';
ALTER TABLE Nom_Empleados ADD COLUMN IF NOT EXISTS Id_Puesto integer NOT NULL DEFAULT 1;
ALTER TABLE Nom_Empleados ADD COLUMN IF NOT EXISTS Id_Sucursal citext NOT NULL DEFAULT 'MTY';

CREATE TABLE IF NOT EXISTS Nom_Departamentos (Cve_Depto citext PRIMARY KEY);
ALTER TABLE Nom_Departamentos ADD COLUMN IF NOT EXISTS Descripcion citext NOT NULL DEFAULT '';

CREATE TABLE IF NOT EXISTS Nom_Puestos (Id_Puesto integer PRIMARY KEY);
ALTER TABLE Nom_Puestos ADD COLUMN IF NOT EXISTS Descripcion citext NOT NULL DEFAULT '';

-- the logbook's classifications; 1 needs a workshop service, 'PERMISOS' shows the leave kinds
DROP TABLE IF EXISTS ClasificacionBitacora CASCADE;
CREATE TABLE ClasificacionBitacora (
    Id_ClasificacionBitacora integer PRIMARY KEY,
    Descripcion citext NOT NULL
);

-- the logbook (FrmServicioTaller and frmAbcCasos read it too): hours of an employee on a day
CREATE TABLE IF NOT EXISTS Bitacora (Id_Registro serial PRIMARY KEY);
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Fecha date NOT NULL DEFAULT CURRENT_DATE;
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Id_Empleado integer NOT NULL DEFAULT 0;
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS HrInicio time NOT NULL DEFAULT '00:00';
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS HrFin time NOT NULL DEFAULT '00:00';
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Descripcion citext NOT NULL DEFAULT '';
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Fum timestamp NOT NULL DEFAULT now();
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Servicio citext;
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Id_Usuario integer NOT NULL DEFAULT 0;
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Id_Clasificacion integer;
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Codigo citext;
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Clasificacion citext;
ALTER TABLE Bitacora ADD COLUMN IF NOT EXISTS Subclasificacion citext;

-- workshop services (issue 8's table): the columns the logbook and the service picker read
CREATE TABLE IF NOT EXISTS RecepcionMaquinaria (
    Folio serial PRIMARY KEY,
    Movimiento citext NOT NULL UNIQUE
);
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'SERVICIO';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS TipoServicio citext NOT NULL DEFAULT '';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS FechaRecepcion timestamp NOT NULL DEFAULT now();
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_Maquinaria integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Concepto citext NOT NULL DEFAULT '';
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS id_Empleado integer NOT NULL DEFAULT 0;
ALTER TABLE RecepcionMaquinaria ADD COLUMN IF NOT EXISTS Id_sucursal_Taller integer NOT NULL DEFAULT 0;

-- quotes and invoices of a service (the logbook shows their movements)
CREATE TABLE IF NOT EXISTS Facturas (Movimiento citext PRIMARY KEY);
ALTER TABLE Facturas ADD COLUMN IF NOT EXISTS MovimientoTaller citext;
ALTER TABLE Facturas ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'NORMAL';
ALTER TABLE Facturas ADD COLUMN IF NOT EXISTS TipoDocto citext NOT NULL DEFAULT 'FACTURA';

-- the articles (issue 5's table); tools are those of a department listed as a tool type
CREATE SCHEMA IF NOT EXISTS alm;
CREATE TABLE IF NOT EXISTS alm.Articulos (Articulo citext PRIMARY KEY);
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Nombre citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Depto citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'ACTIVO';

-- warehouse departments and the generic catalogue table (tabla 'tipoherramienta': the
-- departments whose articles are tools, campo1 = the department)
DROP TABLE IF EXISTS Deptos CASCADE;
CREATE TABLE Deptos (
    Depto citext PRIMARY KEY,
    Nombre citext NOT NULL DEFAULT ''
);
DROP TABLE IF EXISTS Tablas CASCADE;
CREATE TABLE Tablas (
    Tabla citext NOT NULL,
    Clave citext NOT NULL,
    Campo1 citext NOT NULL DEFAULT '',
    PRIMARY KEY (Tabla, Clave)
);

-- tools on hand per branch (branch code); what is assigned comes off the available quantity
DROP TABLE IF EXISTS alm.ExistenciasHerramienta CASCADE;
CREATE TABLE alm.ExistenciasHerramienta (
    Articulo citext NOT NULL,
    Id_Sucursal citext NOT NULL,
    Existencia numeric(12,2) NOT NULL DEFAULT 0,
    PRIMARY KEY (Articulo, Id_Sucursal)
);

-- tools assigned to employees: estatus 1 active, 0 given back
DROP TABLE IF EXISTS AsigHerramienta CASCADE;
CREATE TABLE AsigHerramienta (
    ID serial PRIMARY KEY,
    id_empleado integer NOT NULL,
    nom_empleado citext NOT NULL DEFAULT '',
    id_articulo citext NOT NULL,
    descripcion citext NOT NULL DEFAULT '',
    cantidad numeric NOT NULL DEFAULT 0,
    comentarios citext,
    fum timestamp NOT NULL DEFAULT now(),
    usuario citext NOT NULL DEFAULT '',
    estatus integer NOT NULL DEFAULT 1
);
