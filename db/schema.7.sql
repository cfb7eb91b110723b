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
ALTER TABLE Casos ADD COLUMN IF NOT EXISTS id_FolioServicio citext NOT NULL DEFAULT '0';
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
