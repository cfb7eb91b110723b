-- The tables the program's SQL reads and writes. Text columns are citext: SQL Server's default
-- collation compares without regard to case.

CREATE TABLE Gob_Empresas (
    Id serial PRIMARY KEY,
    Id_Empresa citext NOT NULL UNIQUE,
    Nombre citext NOT NULL DEFAULT '',
    Domicilio citext NOT NULL DEFAULT '',
    CiudadEdoPais citext NOT NULL DEFAULT '',
    RFC citext NOT NULL DEFAULT '',
    Telefono citext NOT NULL DEFAULT ''
);

CREATE TABLE Gob_Sucursales (
    Id serial PRIMARY KEY,
    Id_Sucursal citext NOT NULL UNIQUE,
    Nombre citext NOT NULL DEFAULT '',
    Tipo citext NOT NULL DEFAULT 'TALLER'
);

CREATE TABLE Gob_Rel_DirEmpSuc (
    Id serial PRIMARY KEY,
    Id_Empresa citext NOT NULL,
    Id_Sucursal citext NOT NULL,
    Clave citext NOT NULL DEFAULT ''
);

CREATE TABLE Gob_Usuarios (
    Id serial PRIMARY KEY,
    Usuario citext NOT NULL UNIQUE,
    Nombre citext NOT NULL DEFAULT '',
    Grupo citext NOT NULL DEFAULT '',
    Mail citext,
    Password citext NOT NULL DEFAULT '',
    Activo boolean NOT NULL DEFAULT true
);

CREATE TABLE Nom_Empleados (
    Id_Empleado serial PRIMARY KEY,
    Clave citext NOT NULL DEFAULT '',
    Nombre citext NOT NULL DEFAULT '',
    Puesto citext NOT NULL DEFAULT '',
    Estatus citext NOT NULL DEFAULT 'A'
);

CREATE TABLE Clientes (
    Id_Cliente citext PRIMARY KEY,
    Nombre citext NOT NULL DEFAULT '',
    RFC citext NOT NULL DEFAULT '',
    Direccion citext NOT NULL DEFAULT '',
    Ciudad citext NOT NULL DEFAULT '',
    Estatus citext NOT NULL DEFAULT 'NORMAL'
);
