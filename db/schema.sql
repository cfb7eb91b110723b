-- The tables the program's SQL reads and writes. Text columns are citext: SQL Server's default
-- collation compares without regard to case.
CREATE TABLE Gob_Empresas (
    Id serial,
    Id_Empresa citext NOT NULL,
    Nombre citext NOT NULL DEFAULT '',
    Domicilio citext NOT NULL DEFAULT '',
    CiudadEdoPais citext NOT NULL DEFAULT '',
    RFC citext NOT NULL DEFAULT '',
    Telefono citext NOT NULL DEFAULT '',
    PRIMARY KEY (Id),
    UNIQUE (Id_Empresa)
);

CREATE TABLE Gob_Sucursales (
    Id serial,
    Id_Sucursal citext NOT NULL,
    Nombre citext NOT NULL DEFAULT '',
    Tipo citext NOT NULL DEFAULT 'TALLER',
    PRIMARY KEY (Id),
    UNIQUE (Id_Sucursal)
);

CREATE TABLE Gob_Rel_DirEmpSuc (
    Id serial,
    Id_Empresa citext NOT NULL,
    Id_Sucursal citext NOT NULL,
    Clave citext NOT NULL DEFAULT '',
    PRIMARY KEY (Id)
);

CREATE TABLE Gob_Usuarios (
    Id serial,
    Usuario citext NOT NULL,
    Nombre citext NOT NULL DEFAULT '',
    Grupo citext NOT NULL DEFAULT '',
    Mail citext,
    Password citext NOT NULL DEFAULT '',
    Activo boolean NOT NULL DEFAULT true,
    PRIMARY KEY (Id),
    UNIQUE (Usuario)
);

CREATE TABLE Nom_Empleados (
    Id_Empleado serial,
    Clave citext NOT NULL DEFAULT '',
    Nombre citext NOT NULL DEFAULT '',
    Puesto citext NOT NULL DEFAULT '',
    Estatus citext NOT NULL DEFAULT 'A',
    Cve_Depto citext NOT NULL DEFAULT 'TALLER',
    Id_Puesto integer NOT NULL DEFAULT 1,
    Id_Sucursal citext NOT NULL DEFAULT 'MTY',
    PRIMARY KEY (Id_Empleado)
);

CREATE TABLE Clientes (
    Id_Cliente citext NOT NULL,
    Nombre citext NOT NULL DEFAULT '',
    RFC citext NOT NULL DEFAULT '',
    Direccion citext NOT NULL DEFAULT '',
    Ciudad citext NOT NULL DEFAULT '',
    Estatus citext NOT NULL DEFAULT 'NORMAL',
    EntreCalles citext NOT NULL DEFAULT '',
    Colonia citext NOT NULL DEFAULT '',
    Edo citext NOT NULL DEFAULT '',
    Pais citext NOT NULL DEFAULT '',
    CPostal citext NOT NULL DEFAULT '',
    PRIMARY KEY (Id_Cliente)
);

CREATE TABLE Gob_PermisosUsuarios (
    Id serial,
    Id_Usuario integer NOT NULL,
    Permiso citext NOT NULL,
    PRIMARY KEY (Id),
    UNIQUE (Id_Usuario, Permiso),
    FOREIGN KEY (Id_Usuario) REFERENCES Gob_Usuarios(Id) ON DELETE CASCADE
);

CREATE TABLE Marcas (
    Id_Marca integer NOT NULL,
    Marca citext NOT NULL DEFAULT '',
    PRIMARY KEY (Id_Marca)
);

CREATE TABLE TipoMaquinaria (
    Id_TipoMaquinaria integer NOT NULL,
    TipoMaquinaria citext NOT NULL DEFAULT '',
    IVA numeric NOT NULL DEFAULT 16,
    PRIMARY KEY (Id_TipoMaquinaria)
);

CREATE TABLE ModeloMaquinaria (
    Id_Modelo integer NOT NULL,
    Modelo citext NOT NULL DEFAULT '',
    Id_TipoMaquinaria integer,
    Id_Marca integer,
    MNuevaDivision citext NOT NULL DEFAULT '',
    MNuevaDepto citext NOT NULL DEFAULT '',
    MNuevaFamilia citext NOT NULL DEFAULT '',
    MUsadaDivision citext NOT NULL DEFAULT '',
    MUsadaDepto citext NOT NULL DEFAULT '',
    MUsadaFamilia citext NOT NULL DEFAULT '',
    PRIMARY KEY (Id_Modelo)
);

CREATE TABLE Maquinaria (
    Id_Maquinaria serial,
    Id_Cliente citext,
    Serie citext NOT NULL DEFAULT '',
    SerieMotor citext,
    SerieTransmision citext,
    Articulo citext NOT NULL DEFAULT '',
    Imagen bytea,
    Id_Marca integer,
    Id_Modelo integer,
    Comentarios citext NOT NULL DEFAULT '',
    Id_Usuario integer,
    Es_Propia integer NOT NULL DEFAULT 0,
    Clasificacion integer NOT NULL DEFAULT 1,
    FechaAlta timestamp DEFAULT CURRENT_DATE,
    Fum timestamp DEFAULT now(),
    Estatus integer NOT NULL DEFAULT 1,
    CostoCompra numeric,
    Acondicionamiento numeric,
    Oc citext,
    RecPed citext,
    Hrs_MO numeric,
    PRIMARY KEY (Id_Maquinaria)
);

CREATE TABLE Nom_Departamentos (
    Cve_Depto citext NOT NULL,
    Descripcion citext NOT NULL DEFAULT '',
    PRIMARY KEY (Cve_Depto)
);

CREATE TABLE Nom_Puestos (
    Id_Puesto integer NOT NULL,
    Descripcion citext NOT NULL DEFAULT '',
    PRIMARY KEY (Id_Puesto)
);

CREATE TABLE ClasificacionBitacora (
    Id_ClasificacionBitacora integer NOT NULL,
    Descripcion citext NOT NULL,
    PRIMARY KEY (Id_ClasificacionBitacora)
);

-- the logbook (FrmServicioTaller and frmAbcCasos read it too): hours of an employee on a day
CREATE TABLE Bitacora (
    Id_Registro serial,
    Fecha date NOT NULL DEFAULT CURRENT_DATE,
    Id_Empleado integer NOT NULL DEFAULT 0,
    HrInicio time NOT NULL DEFAULT '00:00:00',
    HrFin time NOT NULL DEFAULT '00:00:00',
    Descripcion citext NOT NULL DEFAULT '',
    Fum timestamp NOT NULL DEFAULT now(),
    Servicio citext,
    Id_Usuario integer NOT NULL DEFAULT 0,
    Id_Clasificacion integer,
    Codigo citext,
    Clasificacion citext,
    Subclasificacion citext,
    PRIMARY KEY (Id_Registro)
);

-- workshop services: the columns the logbook and the service picker read
CREATE TABLE RecepcionMaquinaria (
    Folio serial,
    Movimiento citext NOT NULL,
    Estatus citext NOT NULL DEFAULT 'SERVICIO',
    TipoServicio citext NOT NULL DEFAULT '',
    FechaRecepcion timestamp NOT NULL DEFAULT now(),
    Id_Maquinaria integer NOT NULL DEFAULT 0,
    Concepto citext NOT NULL DEFAULT '',
    Id_Empleado integer NOT NULL DEFAULT 0,
    Id_sucursal_Taller integer NOT NULL DEFAULT 0,
    Comentarios citext,
    id_usuario_Recibio integer NOT NULL DEFAULT 0,
    Id_Empresa integer NOT NULL DEFAULT 0,
    Id_sucursal_Proveedor integer NOT NULL DEFAULT 0,
    NumPedidos integer,
    CantidadArticulos numeric(12,4),
    CostoNeto numeric(14,2),
    Caso integer NOT NULL DEFAULT 0,
    Clasificacion citext NOT NULL DEFAULT '',
    FechaCompromiso timestamp NOT NULL DEFAULT now(),
    Id_Usuario integer NOT NULL DEFAULT 0,
    TotalHorasReales numeric(12,2),
    TotalHorasFacturables numeric(12,2),
    PrecioVentaNeto numeric(14,2),
    AutorizaFactura integer NOT NULL DEFAULT 0,
    Accion citext NOT NULL DEFAULT '',
    HorasServicio numeric(10,2),
    Fum timestamp NOT NULL DEFAULT now(),
    PRIMARY KEY (Folio),
    UNIQUE (Movimiento)
);

-- quotes and invoices of a service (the logbook shows their movements)
CREATE TABLE Facturas (
    Movimiento citext NOT NULL,
    MovimientoTaller citext,
    Estatus citext NOT NULL DEFAULT 'NORMAL',
    TipoDocto citext NOT NULL DEFAULT 'FACTURA',
    PRIMARY KEY (Movimiento)
);

CREATE SCHEMA alm;
CREATE TABLE alm.Articulos (
    Articulo citext NOT NULL,
    Nombre citext NOT NULL DEFAULT '',
    Depto citext NOT NULL DEFAULT '',
    Estatus citext NOT NULL DEFAULT 'ACTIVO',
    Codigo integer,
    CodigoProveedor citext NOT NULL DEFAULT '',
    Division citext NOT NULL DEFAULT '',
    Familia citext NOT NULL DEFAULT '',
    IVA numeric NOT NULL DEFAULT 0,
    Marca citext NOT NULL DEFAULT '',
    UnidadVta citext NOT NULL DEFAULT '',
    Tipo citext NOT NULL DEFAULT '',
    Origen citext NOT NULL DEFAULT '',
    Fecha timestamp,
    NombreIngles citext NOT NULL DEFAULT '',
    Fum timestamp,
    Id_Usuario citext NOT NULL DEFAULT '',
    Unidad_Empaque citext NOT NULL DEFAULT '',
    Capacidad_Empaque numeric NOT NULL DEFAULT 1,
    Unidad_Operacion citext NOT NULL DEFAULT '',
    Capacidad_Operacion numeric NOT NULL DEFAULT 1,
    CodigoBarra citext NOT NULL DEFAULT '',
    Es_KIT integer NOT NULL DEFAULT 0,
    Inventariable integer NOT NULL DEFAULT 1,
    Imagen bytea,
    PRIMARY KEY (Articulo)
);

CREATE TABLE Deptos (
    Depto citext NOT NULL,
    Nombre citext NOT NULL DEFAULT '',
    PRIMARY KEY (Depto)
);

CREATE TABLE Tablas (
    Tabla citext NOT NULL,
    Clave citext NOT NULL,
    Campo1 citext NOT NULL DEFAULT '',
    PRIMARY KEY (Tabla, Clave)
);

CREATE TABLE alm.ExistenciasHerramienta (
    Articulo citext NOT NULL,
    Id_Sucursal citext NOT NULL,
    Existencia numeric(12,2) NOT NULL DEFAULT 0,
    PRIMARY KEY (Articulo, Id_Sucursal)
);

CREATE TABLE AsigHerramienta (
    Id serial,
    Id_Empleado integer NOT NULL,
    nom_empleado citext NOT NULL DEFAULT '',
    id_articulo citext NOT NULL,
    Descripcion citext NOT NULL DEFAULT '',
    Cantidad numeric NOT NULL DEFAULT 0,
    Comentarios citext,
    Fum timestamp NOT NULL DEFAULT now(),
    Usuario citext NOT NULL DEFAULT '',
    Estatus integer NOT NULL DEFAULT 1,
    PRIMARY KEY (Id)
);

CREATE TABLE MaquinariaEnVenta (
    Id_MaquinariaEnVta integer NOT NULL,
    ImgFrontal bytea,
    ImgTrasera bytea,
    ImgLateralDer bytea,
    ImgLateralIzq bytea,
    Precio numeric,
    Moneda citext NOT NULL DEFAULT '',
    Anio integer,
    Horas numeric,
    Ubicacion citext NOT NULL DEFAULT '',
    Id_Usuario integer,
    Fum timestamp,
    PRIMARY KEY (Id_MaquinariaEnVta)
);

CREATE TABLE alm.Familias (
    Familia citext NOT NULL,
    Division citext NOT NULL DEFAULT '',
    Depto citext NOT NULL DEFAULT '',
    Nombre citext NOT NULL DEFAULT '',
    PRIMARY KEY (Familia)
);

-- The catalogue's list query reads the last location of each machine from its movements' inspections.
CREATE TABLE MovimientosMaquinaria (
    Movimiento citext NOT NULL,
    Id_Maquinaria integer,
    Fecha timestamp,
    SerieCheckList citext,
    FolioCheckList integer,
    Id_Empresa citext NOT NULL DEFAULT '',
    Id_Cliente citext,
    Entrada_Salida citext NOT NULL DEFAULT 'E',
    TipoMovimiento citext NOT NULL DEFAULT '',
    Referencia citext NOT NULL DEFAULT '',
    Estatus citext NOT NULL DEFAULT 'CAPTURA',
    Concepto citext NOT NULL DEFAULT '',
    Comentarios citext NOT NULL DEFAULT '',
    Solicita citext,
    Autoriza citext,
    Entrego citext,
    Id_Usuario integer,
    Fum timestamp,
    PRIMARY KEY (Movimiento)
);

CREATE TABLE InspeccionMaq (
    Serie citext NOT NULL,
    Folio integer NOT NULL,
    TipoTransporte citext,
    A citext,
    ACiudad citext,
    AEdo citext,
    APais citext,
    Id_Maquinaria integer,
    Movimiento citext,
    Tipo citext,
    Fecha timestamp,
    Horas numeric(12,2),
    DeDir citext,
    DeCiudad citext,
    DeEdo citext,
    DePais citext,
    ADir citext,
    Chofer citext,
    Transporte citext,
    Placas citext,
    PRIMARY KEY (Serie, Folio)
);

CREATE TABLE TiposMovimientoMaquinaria (
    Id_TipoMovimiento integer NOT NULL,
    TipoMovimiento citext NOT NULL,
    Estatus integer NOT NULL DEFAULT 1,
    PRIMARY KEY (Id_TipoMovimiento)
);

CREATE TABLE Folios_InspeccionMAQ (
    Serie citext NOT NULL,
    Folio integer NOT NULL,
    Id_Empleado integer,
    PRIMARY KEY (Serie, Folio)
);

CREATE TABLE Contratos (
    Contrato citext NOT NULL,
    Id_Cliente citext NOT NULL,
    Descripcion citext NOT NULL DEFAULT '',
    FechaInicio date,
    FechaFin date,
    Estatus citext NOT NULL DEFAULT 'VIGENTE',
    PRIMARY KEY (Contrato)
);

CREATE TABLE ServiciosContratoInspeccion (
    Id serial,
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
    Fum timestamp,
    PRIMARY KEY (Id)
);

-- cases (frmAbcCasos, frmAltaCasos and their dialogs).
-- Casos, Casos_Llamadas, Casos_Observaciones, Contactos and CRM_TiposActividades are this piece's own
-- tables. Casos is also read by FrmServicioTaller/frmOrdenServicio, so it is created IF NOT EXISTS.
CREATE TABLE Casos (
    Caso serial,
    FechaCreacion timestamp NOT NULL DEFAULT CURRENT_DATE,
    Id_Empresa citext NOT NULL DEFAULT '',
    Sucursal citext NOT NULL DEFAULT '',
    Id_Cliente citext NOT NULL DEFAULT '',
    ServicioTaller citext NOT NULL DEFAULT '0',
    TipoCaso citext NOT NULL DEFAULT '',
    EstatusCaso citext NOT NULL DEFAULT 'ACTIVO',
    id_FolioServicio integer NOT NULL DEFAULT 0,
    Origen citext NOT NULL DEFAULT '',
    Prioridad citext NOT NULL DEFAULT 'NORMAL',
    ChecaVence citext NOT NULL DEFAULT 'NO',
    FechaVence date NOT NULL DEFAULT CURRENT_DATE,
    Descripcion citext NOT NULL DEFAULT '',
    Genera integer NOT NULL DEFAULT 0,
    AsignadoA integer NOT NULL DEFAULT 0,
    Id_MecanicoResponsable integer NOT NULL DEFAULT 0,
    Fum timestamp NOT NULL DEFAULT now(),
    Id_Usuario citext NOT NULL DEFAULT '',
    PRIMARY KEY (Caso)
);

CREATE TABLE Casos_Llamadas (
    Id serial,
    Caso integer NOT NULL,
    Fecha date NOT NULL DEFAULT CURRENT_DATE,
    Tipo citext NOT NULL DEFAULT '',
    Id_Contacto integer,
    Observaciones citext NOT NULL DEFAULT '',
    Id_Usuario citext NOT NULL DEFAULT '',
    Fum timestamp NOT NULL DEFAULT now(),
    PRIMARY KEY (Id)
);

CREATE TABLE Casos_Observaciones (
    Id serial,
    Caso integer NOT NULL,
    Fecha date NOT NULL DEFAULT CURRENT_DATE,
    Observacion citext NOT NULL DEFAULT '',
    Id_Usuario citext NOT NULL DEFAULT '',
    Fum timestamp NOT NULL DEFAULT now(),
    PRIMARY KEY (Id)
);

CREATE TABLE Contactos (
    Id_Contacto serial,
    Id_Cliente citext NOT NULL,
    Nombre citext NOT NULL DEFAULT '',
    PRIMARY KEY (Id_Contacto)
);

CREATE TABLE CRM_TiposActividades (
    Id_TipoActividad serial,
    Descripcion citext NOT NULL,
    PRIMARY KEY (Id_TipoActividad)
);

CREATE TABLE PedidosTaller (
    Pedido citext NOT NULL,
    Movimiento citext NOT NULL DEFAULT '',
    Tipo citext NOT NULL DEFAULT '',
    Fecha timestamp NOT NULL DEFAULT now(),
    Estatus citext NOT NULL DEFAULT 'CAPTURA',
    Id_Empresa citext NOT NULL DEFAULT '',
    Id_Sucursal citext NOT NULL DEFAULT '',
    GrupoGastos citext NOT NULL DEFAULT '',
    Folio integer NOT NULL DEFAULT 0,
    Confirmo citext NOT NULL DEFAULT 'NO',
    Renglones integer NOT NULL DEFAULT 0,
    Articulos integer NOT NULL DEFAULT 0,
    Cantidad numeric(12,4) NOT NULL DEFAULT 0,
    SubtotalCosto numeric(14,2) NOT NULL DEFAULT 0,
    SubtotalPrecioVenta numeric(14,2) NOT NULL DEFAULT 0,
    ImpuestosCosto numeric(14,2) NOT NULL DEFAULT 0,
    ImpuestosVenta numeric(14,2) NOT NULL DEFAULT 0,
    TotalCosto numeric(14,2) NOT NULL DEFAULT 0,
    TotalPrecioVenta numeric(14,2) NOT NULL DEFAULT 0,
    Moneda citext NOT NULL DEFAULT 'Pesos',
    TC numeric(10,4) NOT NULL DEFAULT 1,
    Fum timestamp NOT NULL DEFAULT now(),
    Id_Usuario citext NOT NULL DEFAULT '',
    Id_Cliente citext NOT NULL DEFAULT '',
    Version citext NOT NULL DEFAULT '',
    CodigoAutorizacion integer,
    Autoriza integer,
    Solicita citext NOT NULL DEFAULT '',
    PRIMARY KEY (Pedido)
);

CREATE TABLE PedidosTallerDet (
    Pedido citext NOT NULL,
    Renglon integer NOT NULL,
    Articulo citext NOT NULL DEFAULT '',
    Descripcion citext NOT NULL DEFAULT '',
    FACTURA citext,
    Cotizacion citext,
    Estatus citext NOT NULL DEFAULT 'CAPTURA',
    Costo numeric(14,2) NOT NULL DEFAULT 0,
    PrecioVenta numeric(14,2) NOT NULL DEFAULT 0,
    ImporteCosto numeric(14,2) NOT NULL DEFAULT 0,
    ImportePrecioVenta numeric(14,2) NOT NULL DEFAULT 0,
    IVA numeric(6,2) NOT NULL DEFAULT 0,
    ImpIvaCosto numeric(14,2) NOT NULL DEFAULT 0,
    ImpIvaPrecioVenta numeric(14,2) NOT NULL DEFAULT 0,
    SubtotalCosto numeric(14,2) NOT NULL DEFAULT 0,
    SubtotalPrecioVenta numeric(14,2) NOT NULL DEFAULT 0,
    Pedida numeric(12,4) NOT NULL DEFAULT 0,
    Recibida numeric(12,4) NOT NULL DEFAULT 0,
    Pendiente numeric(12,4) NOT NULL DEFAULT 0,
    Devuelta numeric(12,4) NOT NULL DEFAULT 0,
    PRIMARY KEY (Pedido, Renglon)
);

-- labour lines of a service's MO order (with its types; the services count them)
CREATE TABLE PedidosTallerMO (
    Pedido citext NOT NULL,
    Renglon integer NOT NULL,
    Fecha date NOT NULL DEFAULT CURRENT_DATE,
    Clasificacion citext,
    Tipo citext,
    Descripcion citext NOT NULL DEFAULT '',
    HrInicio citext NOT NULL DEFAULT '00:00',
    HrFin citext NOT NULL DEFAULT '00:00',
    Horas numeric(10,2) NOT NULL DEFAULT 0,
    HorasFacturables numeric(10,2) NOT NULL DEFAULT 0,
    PrecioVenta numeric(14,2) NOT NULL DEFAULT 0,
    ImportePrecioVenta numeric(14,2) NOT NULL DEFAULT 0,
    IVA numeric(6,2) NOT NULL DEFAULT 0,
    ImpIvaPrecioVenta numeric(14,2) NOT NULL DEFAULT 0,
    SubtotalPrecioVenta numeric(14,2) NOT NULL DEFAULT 0,
    Id_Empleado integer NOT NULL DEFAULT 0,
    Estatus citext NOT NULL DEFAULT 'Activo',
    Fum timestamp NOT NULL DEFAULT now(),
    Id_Usuario citext NOT NULL DEFAULT '',
    Movimiento citext NOT NULL DEFAULT '',
    ORDEN citext,
    Id_TipoMO integer NOT NULL DEFAULT 0,
    PRIMARY KEY (Pedido, Renglon)
);

-- the service types, read by the reception's TraerDatos
CREATE TABLE Tipo_OrdenesServicio (
    Id_OS serial,
    Clasificacion citext NOT NULL DEFAULT '',
    PRIMARY KEY (Id_OS)
);

CREATE TABLE alm.Existencias (
    Articulo citext NOT NULL,
    Id_Sucursal citext NOT NULL,
    Existencia numeric(12,4) NOT NULL DEFAULT 0,
    Costo numeric(14,2) NOT NULL DEFAULT 0,
    PrecioVenta numeric(14,2) NOT NULL DEFAULT 0,
    PRIMARY KEY (Articulo, Id_Sucursal)
);

CREATE TABLE Operaciones (
    Id_Empresa citext NOT NULL,
    Id_Sucursal citext NOT NULL,
    Operacion citext NOT NULL,
    Serie citext NOT NULL DEFAULT '',
    Folio integer NOT NULL DEFAULT 0,
    Fum timestamp NOT NULL DEFAULT now(),
    PRIMARY KEY (Id_Empresa, Id_Sucursal, Operacion)
);

CREATE TABLE DeptosCompra (
    Depto citext NOT NULL,
    Nombre citext NOT NULL DEFAULT '',
    PRIMARY KEY (Depto)
);

CREATE TABLE GruposLimites (
    Id serial,
    Id_Empresa citext NOT NULL,
    Id_Sucursal citext NOT NULL,
    Grupo citext NOT NULL,
    Limite numeric(14,2) NOT NULL DEFAULT 0,
    PRIMARY KEY (Id)
);

CREATE TABLE TareasAumentosLimites (
    idAumento serial,
    Solicitante citext NOT NULL DEFAULT '',
    idResponsable integer NOT NULL DEFAULT 0,
    PRIMARY KEY (idAumento)
);

-- suppliers
CREATE TABLE Proveedores (
    Proveedor integer NOT NULL,
    Nombre citext NOT NULL DEFAULT '',
    Tipo citext NOT NULL DEFAULT 'PROVEEDOR',
    Estatus citext NOT NULL DEFAULT 'NORMAL',
    PRIMARY KEY (Proveedor)
);

CREATE TABLE Pedidos (
    Pedido citext NOT NULL,
    Fecha timestamp NOT NULL DEFAULT now(),
    Id_Empresa citext NOT NULL DEFAULT '',
    Id_Sucursal citext NOT NULL DEFAULT '',
    Formato citext NOT NULL DEFAULT 'ORDEN',
    Proveedor integer,
    Estatus citext NOT NULL DEFAULT 'CAPTURA',
    LimiteCompras citext NOT NULL DEFAULT '',
    Solicita citext NOT NULL DEFAULT '',
    Articulos integer NOT NULL DEFAULT 0,
    Confirmo citext NOT NULL DEFAULT 'NO',
    Cantidad numeric(12,4) NOT NULL DEFAULT 0,
    Costo numeric(14,2) NOT NULL DEFAULT 0,
    ImpIva numeric(14,2) NOT NULL DEFAULT 0,
    Neto numeric(14,2) NOT NULL DEFAULT 0,
    Observ1 citext NOT NULL DEFAULT '',
    Observ2 citext NOT NULL DEFAULT '',
    Concepto citext NOT NULL DEFAULT '',
    Requisicion citext NOT NULL DEFAULT '',
    PRIMARY KEY (Pedido)
);

CREATE TABLE PedidosControl (
    Pedido citext NOT NULL,
    Fecha timestamp NOT NULL DEFAULT now(),
    Id_Empresa citext NOT NULL DEFAULT '',
    Id_Sucursal citext NOT NULL DEFAULT '',
    Formato citext NOT NULL DEFAULT 'SOLICITUD',
    Proveedor integer,
    Estatus citext NOT NULL DEFAULT 'Captura',
    LimiteCompras citext NOT NULL DEFAULT '',
    Solicita citext NOT NULL DEFAULT '',
    Articulos integer NOT NULL DEFAULT 0,
    Confirmo citext NOT NULL DEFAULT 'NO',
    Cantidad numeric(12,4) NOT NULL DEFAULT 0,
    Costo numeric(14,2) NOT NULL DEFAULT 0,
    ImpIva numeric(14,2) NOT NULL DEFAULT 0,
    Neto numeric(14,2) NOT NULL DEFAULT 0,
    Observ1 citext NOT NULL DEFAULT '',
    Observ2 citext NOT NULL DEFAULT '',
    PRIMARY KEY (Pedido)
);

CREATE TABLE TiposMO (
    Id_TipoMO serial,
    TipoMO citext NOT NULL,
    IVA numeric(6,2) NOT NULL DEFAULT 16,
    PRIMARY KEY (Id_TipoMO),
    UNIQUE (TipoMO)
);

CREATE TABLE OrdenesServicio (
    ORDEN citext NOT NULL,
    Folio integer NOT NULL,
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
    Id_Usuario citext NOT NULL DEFAULT '',
    PRIMARY KEY (ORDEN),
    UNIQUE (Folio)
);

CREATE TABLE PedidosDet (
    Pedido citext NOT NULL,
    Renglon integer NOT NULL,
    Id_Empresa citext NOT NULL DEFAULT '',
    Articulo citext NOT NULL DEFAULT '',
    Descripcion citext NOT NULL DEFAULT '',
    Pedida numeric(12,2) NOT NULL DEFAULT 0,
    Recibida numeric(12,2) NOT NULL DEFAULT 0,
    CantPendiente numeric(12,2) NOT NULL DEFAULT 0,
    PRIMARY KEY (Pedido, Renglon)
);

CREATE TABLE Requisiciones (
    Movimiento citext NOT NULL,
    Id_Empresa citext NOT NULL,
    Id_Sucursal citext NOT NULL,
    Fecha timestamp NOT NULL DEFAULT now(),
    FolioCaso citext NOT NULL DEFAULT '',
    MovimientoTaller citext NOT NULL DEFAULT '',
    Solicita citext NOT NULL DEFAULT '',
    Estatus citext NOT NULL DEFAULT 'CAPTURA',
    PRIMARY KEY (Movimiento)
);

CREATE TABLE RequisicionesDet (
    Movimiento citext NOT NULL,
    Renglon integer NOT NULL,
    Articulo citext NOT NULL,
    Concepto citext NOT NULL DEFAULT '',
    Pedida numeric(12,2) NOT NULL,
    PRIMARY KEY (Movimiento, Renglon),
    FOREIGN KEY (Movimiento) REFERENCES Requisiciones(Movimiento)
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

CREATE TABLE ComisionesMO (
    Tipo citext NOT NULL,
    Porcentaje numeric(5,2) NOT NULL,
    PRIMARY KEY (Tipo)
);

-- frmAbcCasos' reports name the companies and branches Empresas/Sucursales (Id, Id_Empresa code,
-- Empresa name / Id, Id_Sucursal code, Id_Empresa code): the same rows as Gob_Empresas/Gob_Sucursales.
CREATE VIEW Empresas AS
    SELECT E.Id, E.Id_Empresa, E.Nombre AS Empresa FROM Gob_Empresas E;
CREATE VIEW Sucursales AS
    SELECT S.Id, S.Id_Sucursal, R.Id_Empresa, S.Nombre
    FROM Gob_Sucursales S INNER JOIN Gob_Rel_DirEmpSuc R ON R.Id_Sucursal = S.Id_Sucursal;
-- frmAbcCasos names the articles catalogue without its schema
CREATE VIEW Articulos AS SELECT * FROM alm.Articulos;
