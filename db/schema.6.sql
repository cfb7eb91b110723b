-- issue 6: machinery movements (FrmMovimientosMaquinaria) and daily inspections (FrmInspeccionDiaria).

-- movement types (CargaTiposMovimientoMaquinaria); only these forms use them
DROP TABLE IF EXISTS TiposMovimientoMaquinaria CASCADE;
CREATE TABLE TiposMovimientoMaquinaria (
    Id_TipoMovimiento integer PRIMARY KEY,
    TipoMovimiento citext NOT NULL,
    Estatus integer NOT NULL DEFAULT 1
);

-- machinery movements (FrmMaquinaria also reads them)
CREATE TABLE IF NOT EXISTS MovimientosMaquinaria (Movimiento citext PRIMARY KEY);
ALTER TABLE MovimientosMaquinaria
    ADD COLUMN IF NOT EXISTS ID_EMPRESA citext NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS Id_Cliente citext,
    ADD COLUMN IF NOT EXISTS Id_Maquinaria integer,
    ADD COLUMN IF NOT EXISTS Entrada_Salida citext NOT NULL DEFAULT 'E',
    ADD COLUMN IF NOT EXISTS TipoMovimiento citext NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS Referencia citext NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS Estatus citext NOT NULL DEFAULT 'CAPTURA',
    ADD COLUMN IF NOT EXISTS Fecha timestamp,
    ADD COLUMN IF NOT EXISTS Concepto citext NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS Comentarios citext NOT NULL DEFAULT '',
    ADD COLUMN IF NOT EXISTS Solicita citext,
    ADD COLUMN IF NOT EXISTS Autoriza citext,
    ADD COLUMN IF NOT EXISTS Entrego citext,
    ADD COLUMN IF NOT EXISTS SerieCheckList citext,
    ADD COLUMN IF NOT EXISTS FolioCheckList integer,
    ADD COLUMN IF NOT EXISTS Id_Usuario integer,
    ADD COLUMN IF NOT EXISTS Fum timestamp;

-- machinery inspection checklists (FrmInspeccionMaquinaria of issue 8 writes them too)
CREATE TABLE IF NOT EXISTS InspeccionMaq (Serie citext NOT NULL, Folio integer NOT NULL, PRIMARY KEY (Serie, Folio));
ALTER TABLE InspeccionMaq
    ADD COLUMN IF NOT EXISTS Id_Maquinaria integer,
    ADD COLUMN IF NOT EXISTS Movimiento citext,
    ADD COLUMN IF NOT EXISTS Tipo citext,
    ADD COLUMN IF NOT EXISTS Fecha timestamp,
    ADD COLUMN IF NOT EXISTS Horas numeric(12,2),
    ADD COLUMN IF NOT EXISTS DeDir citext,
    ADD COLUMN IF NOT EXISTS DeCiudad citext,
    ADD COLUMN IF NOT EXISTS DeEdo citext,
    ADD COLUMN IF NOT EXISTS DePais citext,
    ADD COLUMN IF NOT EXISTS ADir citext,
    ADD COLUMN IF NOT EXISTS ACiudad citext,
    ADD COLUMN IF NOT EXISTS AEdo citext,
    ADD COLUMN IF NOT EXISTS APais citext,
    ADD COLUMN IF NOT EXISTS Chofer citext,
    ADD COLUMN IF NOT EXISTS Transporte citext,
    ADD COLUMN IF NOT EXISTS Placas citext,
    ADD COLUMN IF NOT EXISTS TipoTransporte citext;

CREATE TABLE IF NOT EXISTS Folios_InspeccionMAQ (Serie citext NOT NULL, Folio integer NOT NULL, PRIMARY KEY (Serie, Folio));
ALTER TABLE Folios_InspeccionMAQ
    ADD COLUMN IF NOT EXISTS Id_Empleado integer;

-- service contracts (frmSelContrato)
DROP TABLE IF EXISTS Contratos CASCADE;
CREATE TABLE Contratos (
    Contrato citext PRIMARY KEY,
    Id_Cliente citext NOT NULL,
    Descripcion citext NOT NULL DEFAULT '',
    FechaInicio date,
    FechaFin date,
    Estatus citext NOT NULL DEFAULT 'VIGENTE'
);

-- daily inspections per contract (column names as FrmInspeccionDiaria's SQL spells them, HoraEnrada included)
DROP TABLE IF EXISTS ServiciosContratoInspeccion CASCADE;
CREATE TABLE ServiciosContratoInspeccion (
    Id serial PRIMARY KEY,
    Contrato citext NOT NULL DEFAULT '',
    Id_Maquinaria integer NOT NULL,
    Id_Empleado integer NOT NULL,
    Fecha date NOT NULL,
    HoraEnrada citext NOT NULL DEFAULT '',
    HoraSalida citext NOT NULL DEFAULT '',
    HorasExtraInicio citext NOT NULL DEFAULT '',
    HorasExtraFin citext NOT NULL DEFAULT '',
    TotalHorasExtra citext NOT NULL DEFAULT '',
    Horas citext NOT NULL DEFAULT '',
    NivelesAceite boolean NOT NULL DEFAULT false,
    Anticongelante boolean NOT NULL DEFAULT false,
    SistemaHidraulico boolean NOT NULL DEFAULT false,
    ArranqueMotor boolean NOT NULL DEFAULT false,
    SopleteoFiltrosAire boolean NOT NULL DEFAULT false,
    SopleteoRadiador boolean NOT NULL DEFAULT false,
    Engrasado boolean NOT NULL DEFAULT false,
    Motor_Filtro boolean NOT NULL DEFAULT false,
    Motor_Aceite boolean NOT NULL DEFAULT false,
    Hidraulico_Filtro boolean NOT NULL DEFAULT false,
    Hidraulico_Aceite boolean NOT NULL DEFAULT false,
    Diferencial_Aceite boolean NOT NULL DEFAULT false,
    Transmision_Filtro boolean NOT NULL DEFAULT false,
    Transmision_Aceite boolean NOT NULL DEFAULT false,
    AC_Filtro boolean NOT NULL DEFAULT false,
    Mandos_Aceite boolean NOT NULL DEFAULT false,
    SistElectrico boolean NOT NULL DEFAULT false,
    SistHidraulico boolean NOT NULL DEFAULT false,
    PuentesTransmision boolean NOT NULL DEFAULT false,
    Frenos boolean NOT NULL DEFAULT false,
    Motor boolean NOT NULL DEFAULT false,
    Carroceria boolean NOT NULL DEFAULT false,
    MandosDireccion boolean NOT NULL DEFAULT false,
    MtoCorrectivo citext NOT NULL DEFAULT '',
    Estatus citext NOT NULL DEFAULT 'ACTIVO',
    Id_Usuario integer,
    Fum timestamp
);
