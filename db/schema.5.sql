-- Issue 5 (FrmMaquinaria, FrmAntMaquinariaVenta): the tables and columns their SQL needs.
-- Shared tables are created only if missing and get each needed column with ADD COLUMN IF NOT EXISTS.

CREATE TABLE IF NOT EXISTS Marcas (Id_Marca integer PRIMARY KEY);
ALTER TABLE Marcas ADD COLUMN IF NOT EXISTS Marca citext NOT NULL DEFAULT '';

CREATE TABLE IF NOT EXISTS TipoMaquinaria (Id_TipoMaquinaria integer PRIMARY KEY);
ALTER TABLE TipoMaquinaria ADD COLUMN IF NOT EXISTS TipoMaquinaria citext NOT NULL DEFAULT '';
ALTER TABLE TipoMaquinaria ADD COLUMN IF NOT EXISTS IVA numeric NOT NULL DEFAULT 16;

CREATE TABLE IF NOT EXISTS ModeloMaquinaria (Id_Modelo integer PRIMARY KEY);
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS Modelo citext NOT NULL DEFAULT '';
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS Id_TipoMaquinaria integer;
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS Id_Marca integer;
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS MNuevaDivision citext NOT NULL DEFAULT '';
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS MNuevaDepto citext NOT NULL DEFAULT '';
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS MNuevaFamilia citext NOT NULL DEFAULT '';
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS MUsadaDivision citext NOT NULL DEFAULT '';
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS MUsadaDepto citext NOT NULL DEFAULT '';
ALTER TABLE ModeloMaquinaria ADD COLUMN IF NOT EXISTS MUsadaFamilia citext NOT NULL DEFAULT '';

CREATE TABLE IF NOT EXISTS Maquinaria (Id_Maquinaria serial PRIMARY KEY);
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Id_Cliente citext;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Serie citext NOT NULL DEFAULT '';
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS SerieMotor citext;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS SerieTransmision citext;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Articulo citext NOT NULL DEFAULT '';
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Imagen bytea;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Id_Marca integer;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Id_Modelo integer;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Comentarios citext NOT NULL DEFAULT '';
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Id_Usuario integer;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Es_Propia integer NOT NULL DEFAULT 0;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Clasificacion integer NOT NULL DEFAULT 1;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS FechaAlta timestamp;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Fum timestamp;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Estatus integer NOT NULL DEFAULT 1;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS CostoCompra numeric;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Acondicionamiento numeric;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Oc citext;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS RecPed citext;
ALTER TABLE Maquinaria ADD COLUMN IF NOT EXISTS Hrs_MO numeric;
-- the list formats FechaAlta and Fum without a null check: rows written by other forms get today
ALTER TABLE Maquinaria ALTER COLUMN FechaAlta SET DEFAULT CURRENT_DATE;
ALTER TABLE Maquinaria ALTER COLUMN Fum SET DEFAULT now();

CREATE TABLE IF NOT EXISTS MaquinariaEnVenta (Id_MaquinariaEnVta integer PRIMARY KEY);
ALTER TABLE MaquinariaEnVenta ADD COLUMN IF NOT EXISTS ImgFrontal bytea;
ALTER TABLE MaquinariaEnVenta ADD COLUMN IF NOT EXISTS ImgTrasera bytea;
ALTER TABLE MaquinariaEnVenta ADD COLUMN IF NOT EXISTS ImgLateralDer bytea;
ALTER TABLE MaquinariaEnVenta ADD COLUMN IF NOT EXISTS ImgLateralIzq bytea;
ALTER TABLE MaquinariaEnVenta ADD COLUMN IF NOT EXISTS Precio numeric;
ALTER TABLE MaquinariaEnVenta ADD COLUMN IF NOT EXISTS Moneda citext NOT NULL DEFAULT '';
ALTER TABLE MaquinariaEnVenta ADD COLUMN IF NOT EXISTS Anio integer;
ALTER TABLE MaquinariaEnVenta ADD COLUMN IF NOT EXISTS Horas numeric;
ALTER TABLE MaquinariaEnVenta ADD COLUMN IF NOT EXISTS Ubicacion citext NOT NULL DEFAULT '';
ALTER TABLE MaquinariaEnVenta ADD COLUMN IF NOT EXISTS Id_Usuario integer;
ALTER TABLE MaquinariaEnVenta ADD COLUMN IF NOT EXISTS Fum timestamp;

CREATE SCHEMA IF NOT EXISTS alm;

CREATE TABLE IF NOT EXISTS alm.Familias (Familia citext PRIMARY KEY);
ALTER TABLE alm.Familias ADD COLUMN IF NOT EXISTS Division citext NOT NULL DEFAULT '';
ALTER TABLE alm.Familias ADD COLUMN IF NOT EXISTS Depto citext NOT NULL DEFAULT '';
ALTER TABLE alm.Familias ADD COLUMN IF NOT EXISTS Nombre citext NOT NULL DEFAULT '';

CREATE TABLE IF NOT EXISTS alm.Articulos (Articulo citext PRIMARY KEY);
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'ACTIVO';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Codigo integer;
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS CodigoProveedor citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Division citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Depto citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Familia citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Nombre citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS IVA numeric NOT NULL DEFAULT 0;
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Marca citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS UnidadVta citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Tipo citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Origen citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Fecha timestamp;
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS NombreIngles citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Fum timestamp;
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Id_Usuario citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Unidad_Empaque citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Capacidad_Empaque numeric NOT NULL DEFAULT 1;
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Unidad_Operacion citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Capacidad_Operacion numeric NOT NULL DEFAULT 1;
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS CodigoBarra citext NOT NULL DEFAULT '';
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Es_KIT integer NOT NULL DEFAULT 0;
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Inventariable integer NOT NULL DEFAULT 1;
ALTER TABLE alm.Articulos ADD COLUMN IF NOT EXISTS Imagen bytea;

-- The catalogue's list query reads the last location of each machine from its movements' inspections.
CREATE TABLE IF NOT EXISTS MovimientosMaquinaria (Movimiento citext PRIMARY KEY);
ALTER TABLE MovimientosMaquinaria ADD COLUMN IF NOT EXISTS Id_Maquinaria integer;
ALTER TABLE MovimientosMaquinaria ADD COLUMN IF NOT EXISTS Fecha timestamp;
ALTER TABLE MovimientosMaquinaria ADD COLUMN IF NOT EXISTS SerieCheckList citext;
ALTER TABLE MovimientosMaquinaria ADD COLUMN IF NOT EXISTS FolioCheckList integer;

CREATE TABLE IF NOT EXISTS InspeccionMaq (Serie citext NOT NULL, Folio integer NOT NULL, PRIMARY KEY (Serie, Folio));
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS TipoTransporte citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS A citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS ACiudad citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS AEdo citext;
ALTER TABLE InspeccionMaq ADD COLUMN IF NOT EXISTS APais citext;
