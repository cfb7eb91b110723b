-- Issue 3: the permission keys each user holds (frmSupervisor, ChecaPermisoDeUsuario), and the
-- machinery catalogue frmSelMaquinaria reads (other families add their columns to these).

DROP TABLE IF EXISTS Gob_PermisosUsuarios CASCADE;
CREATE TABLE Gob_PermisosUsuarios (
    Id serial PRIMARY KEY,
    Id_Usuario integer NOT NULL REFERENCES Gob_Usuarios (Id) ON DELETE CASCADE,
    Permiso citext NOT NULL,
    UNIQUE (Id_Usuario, Permiso)
);

CREATE TABLE IF NOT EXISTS Marcas (Id_Marca integer PRIMARY KEY);
ALTER TABLE Marcas ADD COLUMN IF NOT EXISTS Marca citext NOT NULL DEFAULT '';

CREATE TABLE IF NOT EXISTS TipoMaquinaria (Id_TipoMaquinaria integer PRIMARY KEY);
ALTER TABLE TipoMaquinaria ADD COLUMN IF NOT EXISTS TipoMaquinaria citext NOT NULL DEFAULT '';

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
