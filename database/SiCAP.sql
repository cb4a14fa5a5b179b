-- Tablas de SiCAP (control de accesos, expensas, infracciones, canchas): las tablas y columnas
-- que usa el SQL de Brivitia.SiCAP.SqlServer. Se crea después de Brivitia.sql.

CREATE TABLE AccesosVisitantes (
    NrodocVisitante bigint NULL,
    NumeroAcceso bigint NULL,
    TipoDocVisitante varchar(10) NULL
);

CREATE TABLE AdicionalesLiquidacion (
    Activo bit NULL,
    CantidadCuotas int NULL,
    CantidadMeses int NULL,
    CuotaActual int NULL,
    IdAdicional int NULL,
    ImprimeVoucher bit NULL,
    ModificaImporte bit NULL,
    Monto decimal(18, 2) NULL,
    NombreAdicional varchar(100) NULL
);

CREATE TABLE AreasComunes (
    IdAreaComun varchar(20) NULL,
    NombreAreaComun varchar(100) NULL
);

CREATE TABLE Canchas (
    Capacidad int NULL,
    habilitada bit NULL,
    horaUsoDesde varchar(10) NULL,
    horausoHasta varchar(10) NULL,
    IdCancha int NULL,
    IdTipoCancha int NULL,
    NombreCancha varchar(100) NULL
);

CREATE TABLE Clientes (
    IdZonaGeografica varchar(20) NULL,
    Celular varchar(100) NULL,
    CorreoElectronico varchar(100) NULL,
    Direccion varchar(100) NULL,
    IdCliente bigint NULL,
    IdLocalidad int NULL,
    NombrePropietario varchar(100) NULL,
    NombreCliente varchar(100) NULL,
    NroDocCliente bigint NULL,
    NroDocumento bigint NULL,
    NroDocVendedor bigint NULL,
    Telefono varchar(100) NULL,
    TipoDocCliente varchar(10) NULL,
    TipoDocumento varchar(10) NULL,
    TipoDocVendedor varchar(10) NULL,
    CodigoCliente bigint NULL,
    WhatsApp varchar(50) NULL,
    IdCategoria int NULL,
    IdVendedor int NULL,
    Activo bit NULL,
    IdSucursal int NULL,
    Foto varbinary(max) NULL
);

CREATE TABLE ClientesDescuentosMarcas (
    DescuentoRecargoPorc1 decimal(18, 2) NULL,
    DescuentoRecargoPorc2 decimal(18, 2) NULL,
    IdMarca int NULL,
    NroDocumento bigint NULL,
    TipoDocumento varchar(10) NULL
);

CREATE TABLE ComprasLiquidaciones (
    CentroEmisor int NULL,
    FechaLiquidacion datetime NULL,
    IdConcepto int NULL,
    idProveedor bigint NULL,
    IdSucursal int NULL,
    IdTipoComprobante varchar(50) NULL,
    ImporteALiquidar decimal(18, 2) NULL,
    Letra varchar(100) NULL,
    Liquidado bit NULL,
    NumeroComprobante bigint NULL,
    PeriodoLiquidacion int NULL
);

CREATE TABLE Conceptos (
    IdConcepto int NULL,
    IdRubroConcepto int NULL,
    ImprimeProveedor bit NULL,
    ImprimeDetalleComprobante bit NULL,
    NombreConcepto varchar(100) NULL
);

CREATE TABLE CuentasCorrientes (
    CentroEmisor int NULL,
    Fecha datetime NULL,
    FechaVencimiento datetime NULL,
    IdCliente bigint NULL,
    IdSucursal int NULL,
    IdTipoComprobante varchar(50) NULL,
    ImporteTotal decimal(18, 2) NULL,
    Letra varchar(100) NULL,
    NumeroComprobante bigint NULL,
    Saldo decimal(18, 2) NULL,
    IdVendedor int NULL,
    IdFormasPago int NULL,
    Observacion varchar(max) NULL,
    Usuario varchar(50) NULL,
    FechaActualizacion datetime NULL,
    IdCategoria int NULL,
    Referencia varchar(50) NULL,
    IdEstadoComprobante varchar(20) NULL,
    TipoDocCliente varchar(10) NULL,
    NroDocCliente bigint NULL
);

CREATE TABLE CuentasCorrientesPagos (
    IdTipoComprobante varchar(50) NULL,
    IdTipoComprobante2 varchar(50) NULL,
    NumeroComprobante bigint NULL,
    NumeroComprobante2 bigint NULL,
    IdSucursal int NULL,
    Letra varchar(10) NULL,
    CentroEmisor int NULL,
    Cuota int NULL,
    FechaEmision datetime NULL,
    FechaVencimiento datetime NULL,
    ImporteCuota decimal(18, 2) NULL,
    SaldoCuota decimal(18, 2) NULL,
    IdFormasPago int NULL,
    Observacion varchar(max) NULL,
    Letra2 varchar(10) NULL,
    CentroEmisor2 int NULL,
    FechaVencimiento2 datetime NULL,
    ImporteCuota2 decimal(18, 2) NULL,
    FechaVencimiento3 datetime NULL,
    ImporteCuota3 decimal(18, 2) NULL,
    FechaVencimiento4 datetime NULL,
    ImporteCuota4 decimal(18, 2) NULL,
    FechaVencimiento5 datetime NULL,
    ImporteCuota5 decimal(18, 2) NULL
);

CREATE TABLE DocumentosEmpresas (
    Detalle varchar(max) NULL,
    FechaDesde datetime NULL,
    FechaHasta datetime NULL,
    FechaIngreso datetime NULL,
    IdDocumentoEmpresa bigint NULL,
    IdProveedor bigint NULL,
    IdTipoDocumentoControl int NULL,
    IdUsuario varchar(50) NULL
);

CREATE TABLE DocumentosEmpresasPersonas (
    IdDocumentoEmpresa bigint NULL,
    IdTipoDocumentoControl int NULL,
    NrodocPersona bigint NULL,
    TipoDocPersona varchar(10) NULL
);

CREATE TABLE DocumentosPersonas (
    Detalle varchar(max) NULL,
    FechaDesde datetime NULL,
    FechaHasta datetime NULL,
    FechaIngreso datetime NULL,
    IdDocumentoPersona bigint NULL,
    IdTipoDocumentoControl int NULL,
    IdUsuario varchar(50) NULL,
    NroDocPersona bigint NULL,
    TipoDocPersona varchar(10) NULL
);

CREATE TABLE Embarcaciones (
    IdEmbarcacion int NULL,
    Matricula varchar(100) NULL,
    NombreEmbarcacion varchar(100) NULL
);

CREATE TABLE Empleados (
    IdEmpleado int NULL,
    IdBanco int NULL,
    IdUsuario varchar(50) NULL,
    NombreEmpleado varchar(100) NULL,
    NroDocEmpleado bigint NULL,
    TipoDocEmpleado varchar(10) NULL
);

CREATE TABLE Expensas (
    CoefParticipacion decimal(18, 4) NULL,
    CuartoVto datetime NULL,
    ExpensasInmueble decimal(18, 2) NULL,
    idCliente bigint NULL,
    IdExpensa int NULL,
    IdInmueble int NULL,
    ImporteCuartoVto decimal(18, 2) NULL,
    ImportePrimerVto decimal(18, 2) NULL,
    ImporteQuintoVto decimal(18, 2) NULL,
    ImporteSegundoVto decimal(18, 2) NULL,
    ImporteTercerVto decimal(18, 2) NULL,
    NombrePropietario varchar(100) NULL,
    NombreCliente varchar(100) NULL,
    PeriodoLiquidacion int NULL,
    PrimerVto datetime NULL,
    QuintoVto datetime NULL,
    SaldoAnterior decimal(18, 2) NULL,
    SaldoConvenio decimal(18, 2) NULL,
    SegundoVto datetime NULL,
    TercerVto datetime NULL
);

CREATE TABLE ExpensasAdicionales (
    CantidadCuotas int NULL,
    CuotaActual int NULL,
    IdAdicional int NULL,
    IdExpensa int NULL,
    ImporteAdicional decimal(18, 2) NULL,
    NombreAdicional varchar(100) NULL
);

CREATE TABLE ExpensasInfracciones (
    IdExpensa int NULL,
    IdMovimientoInfraccion int NULL
);

CREATE TABLE Infracciones (
    Activo bit NULL,
    IdInfraccion int NULL,
    IdTipoInfraccion int NULL,
    NombreInfraccion varchar(100) NULL,
    Precio decimal(18, 2) NULL
);

CREATE TABLE IngresosEgresos (
    AccesoPermitido bit NULL,
    CaminandoEgreso bit NULL,
    CaminandoIngreso bit NULL,
    CantidadPersonas int NULL,
    Carga varchar(100) NULL,
    Comentarios varchar(max) NULL,
    FechaEgreso datetime NULL,
    FechaIngreso datetime NULL,
    IdAreaComun varchar(20) NULL,
    IdCliente bigint NULL,
    IdPorteriaEgreso varchar(20) NULL,
    IdPorteriaIngreso varchar(20) NULL,
    IdTipoAcceso varchar(20) NULL,
    IdUsuario varchar(50) NULL,
    Kilos decimal(18, 2) NULL,
    LogIngreso varchar(max) NULL,
    NroDocAutorizante bigint NULL,
    NroDocEntrevistante bigint NULL,
    NroDocPersona bigint NULL,
    NroDocResponsable bigint NULL,
    NroRemito bigint NULL,
    NumeroIngresoEgreso bigint NULL,
    PatenteVehiculoEgreso varchar(100) NULL,
    PatenteVehiculoIngreso varchar(100) NULL,
    TipoDocAutorizante varchar(10) NULL,
    TipoDocEntrevistante varchar(10) NULL,
    TipoDocPersona varchar(10) NULL,
    TipoDocResponsable varchar(10) NULL
);

CREATE TABLE Inmuebles (
    CoefParticipacion decimal(18, 4) NULL,
    Direccion varchar(100) NULL,
    IdInmueble int NULL,
    IdSector varchar(20) NULL,
    IdTipoInmueble varchar(20) NULL,
    NumeroCatastro varchar(50) NULL,
    PagaExpensas bit NULL,
    Superficie decimal(18, 2) NULL
);

CREATE TABLE InmueblesAdicionales (
    IdAdicional int NULL,
    IdInmueble int NULL,
    Monto decimal(18, 2) NULL
);

CREATE TABLE InmueblesPropietarios (
    Expensas bit NULL,
    IdCliente bigint NULL,
    IdInmueble int NULL,
    NombrePropietario varchar(100) NULL
);

CREATE TABLE Liquidaciones (
    FechaLiquidacion datetime NULL,
    PeriodoLiquidacion int NULL,
    TotalLiquidacion decimal(18, 2) NULL
);

CREATE TABLE LiquidacionesDetalle (
    IdConcepto int NULL,
    IdProveedor bigint NULL,
    IdRubroConcepto int NULL,
    ImporteConcepto decimal(18, 2) NULL,
    ImprimeProveedor bit NULL,
    NombreConcepto varchar(100) NULL,
    NombreProveedor varchar(100) NULL,
    NombreRubroConcepto varchar(100) NULL,
    PeriodoLiquidacion int NULL
);

CREATE TABLE Localidades (
    IdLocalidad int NULL,
    IdProvincia varchar(10) NULL,
    NombreLocalidad varchar(100) NULL
);

CREATE TABLE Marcas (
    IdMarca int NULL,
    NombreMarca varchar(100) NULL
);

CREATE TABLE MarcasVehiculos (
    IdMarcaVehiculo int NULL,
    NombreMarcaVehiculo varchar(100) NULL
);

CREATE TABLE ModelosVehiculos (
    IdModeloVehiculo int NULL,
    NombreModeloVehiculo varchar(100) NULL,
    IdMarcaVehiculo int NULL
);

CREATE TABLE MotivosIngreso (
    IdMotivoIngreso int NULL,
    NombreMotivoIngreso varchar(100) NULL,
    SolicitaEmpleado bit NULL
);

CREATE TABLE MovimientosInfracciones (
    Fecha datetime NULL,
    idCliente bigint NULL,
    IdMovimientoInfraccion int NULL,
    ImporteTotal decimal(18, 2) NULL,
    NroDocVisitante bigint NULL,
    Observacion varchar(max) NULL,
    PatenteVehiculo varchar(100) NULL,
    PeriodoLiquidacion int NULL,
    TipoDocVisitante varchar(10) NULL,
    Ubicacion varchar(100) NULL
);

CREATE TABLE MovimientosInfraccionesDetalles (
    Cantidad decimal(18, 2) NULL,
    IdInfraccion int NULL,
    IdMovimientoInfraccion int NULL,
    ImporteTotal decimal(18, 2) NULL,
    importeUnitario decimal(18, 2) NULL
);

CREATE TABLE MovimientosInfraccionesVisitantes (
    IdMovimientoInfraccion int NULL,
    NroDocVisitante bigint NULL,
    TipoDocVisitante varchar(10) NULL
);

CREATE TABLE MovimientosLiquidaciones (
    CentroEmisor int NULL,
    FechaLiquidacion datetime NULL,
    IdConcepto int NULL,
    idProveedor bigint NULL,
    IdSucursal int NULL,
    IdTipoComprobante varchar(50) NULL,
    ImporteALiquidar decimal(18, 2) NULL,
    Letra varchar(100) NULL,
    Liquidado bit NULL,
    NumeroComprobante bigint NULL,
    Orden bigint NULL,
    PeriodoLiquidacion int NULL,
    OrdenLiquidacion int NULL
);

CREATE TABLE MovimientosServicios (
    Fecha datetime NULL,
    IdEmbarcacion int NULL,
    IdMovimientoServicio int NULL,
    IdUsuario varchar(50) NULL,
    ImporteTotal decimal(18, 2) NULL,
    PeriodoLiquidacion int NULL
);

CREATE TABLE Novedades (
    Comentario varchar(max) NULL,
    FechaAlta datetime NULL,
    FechaEstado datetime NULL,
    FechaNovedad datetime NULL,
    idAreaComun varchar(20) NULL,
    IdEstadoNovedad varchar(20) NULL,
    IdNovedad int NULL,
    IdPorteria varchar(20) NULL,
    Observacion varchar(max) NULL,
    Usuario varchar(100) NULL,
    UsuarioAsignado varchar(100) NULL
);

CREATE TABLE NovedadesEstados (
    IdEstadoNovedad varchar(20) NULL,
    NombreEstadoNovedad varchar(100) NULL,
    Posicion int NULL,
    SolicitaUsuario bit NULL
);

CREATE TABLE PCs (
    ConectaAutmaticamente bit NULL,
    IdPorteria varchar(20) NULL,
    NombrePC varchar(100) NULL,
    PermiteConectar bit NULL
);

CREATE TABLE Personas (
    Activo bit NULL,
    Celular varchar(100) NULL,
    CorreoElectronico varchar(100) NULL,
    Direccion varchar(100) NULL,
    FechaAlta datetime NULL,
    FechaNacimiento datetime NULL,
    FechaVtoInduccSeguridad datetime NULL,
    Foto varbinary(max) NULL,
    IdAreaComun varchar(20) NULL,
    IdLocalidad int NULL,
    IdProveedor bigint NULL,
    IdTipoAcceso varchar(20) NULL,
    NombrePersona varchar(100) NULL,
    NroDocPersona bigint NULL,
    NroDocProveedor bigint NULL,
    Observacion varchar(max) NULL,
    Telefono varchar(100) NULL,
    TipoDocPersona varchar(10) NULL,
    TipoDocProveedor varchar(10) NULL
);

CREATE TABLE PersonasHuellas (
    Imagen varbinary(max) NULL,
    Huella varbinary(max) NULL,
    NroDocPersona bigint NULL,
    Posicion int NULL,
    TipoDocPersona varchar(10) NULL
);

CREATE TABLE PersonasTarjetas (
    Activa bit NULL,
    FechaValidaDesde datetime NULL,
    FechaValidaHasta datetime NULL,
    IdTarjetaIdentificacion varchar(50) NULL,
    IdUsuarioAlta varchar(50) NULL,
    IdUsuarioBaja varchar(50) NULL,
    NroDocPersona bigint NULL,
    Observacion varchar(max) NULL,
    TipoDocPersona varchar(10) NULL
);

CREATE TABLE Porterias (
    IdPorteria varchar(20) NULL,
    NombrePorteria varchar(100) NULL
);

CREATE TABLE Propietarios (
    Activo bit NULL,
    IdCliente bigint NULL
);

CREATE TABLE Proveedores (
    Celular varchar(100) NULL,
    IdProveedor bigint NULL,
    NombreProveedor varchar(100) NULL,
    NroDocPersona bigint NULL,
    NroDocProveedor bigint NULL,
    Telefono varchar(100) NULL,
    TipoDocPersona varchar(10) NULL,
    TipoDocProveedor varchar(10) NULL,
    CodigoProveedor bigint NULL,
    WhatsApp varchar(50) NULL,
    CorreoElectronico varchar(100) NULL,
    FechaHigSeg datetime NULL,
    FechaRes559 datetime NULL,
    FechaIndiceInc datetime NULL,
    FechaIndemnidad datetime NULL
);

CREATE TABLE Provincias (
    IdProvincia varchar(10) NULL,
    NombreProvincia varchar(100) NULL
);

CREATE TABLE RubrosConceptos (
    IdRubroConcepto int NULL,
    NombreRubroConcepto varchar(100) NULL
);

CREATE TABLE RubrosServiciosEmbarcaciones (
    IdRubroServicioEmbarcacion int NULL,
    NombreRubroServicioEmbarcacion varchar(100) NULL
);

CREATE TABLE Sectores (
    IdSector varchar(20) NULL,
    NombreSector varchar(100) NULL
);

CREATE TABLE ServiciosEmbarcaciones (
    Activo bit NULL,
    IdRubroServicioEmbarcacion int NULL,
    IdServicioEmbarcacion int NULL,
    NombreServicioEmbarcacion varchar(100) NULL,
    Precio decimal(18, 2) NULL
);

CREATE TABLE tarifaCancha (
    horaDesde varchar(10) NULL,
    horaHasta varchar(10) NULL,
    idCancha int NULL,
    idTarifa int NULL,
    monto decimal(18, 2) NULL,
    MontoVisitante decimal(18, 2) NULL
);

CREATE TABLE TipoCancha (
    idTipoCancha int NULL,
    NombreTipoCancha varchar(100) NULL
);

CREATE TABLE TiposAccesos (
    ControlaVtoInduccSeg bit NULL,
    EsEmpleado bit NULL,
    IdtipoAcceso varchar(20) NULL,
    ImprimePaseVisita bit NULL,
    IndicaProveedor bit NULL,
    NecesitaAutorizacion bit NULL,
    NecesitaEntrevista bit NULL,
    NombreTipoAcceso varchar(100) NULL,
    SolicitaDatosCarga bit NULL
);

CREATE TABLE TiposAccesosDocumentos (
    IdTipoAcceso varchar(20) NULL,
    IdTipoDocumentoControl int NULL,
    Obligatorio bit NULL
);

CREATE TABLE TiposAccesosImagenes (
    ColorFuente varchar(100) NULL,
    Foto varbinary(max) NULL,
    IdTipoAcceso varchar(20) NULL,
    IdTipoAccesoImagen int NULL
);

CREATE TABLE TiposComprobantes (
    EsFiscal bit NOT NULL DEFAULT 0,
    IdTipoComprobanteSecundario varchar(50) NULL,
    DescripcionAbrev varchar(100) NULL,
    Grupo varchar(100) NULL,
    IdTipoComprobante varchar(50) NULL,
    EsPreElectronico bit NULL,
    EsAnticipo bit NULL,
    EsRecibo bit NULL,
    GrabaLibro bit NULL,
    UtilizaImpuestos bit NOT NULL DEFAULT 0
);

CREATE TABLE TiposDocumentosControl (
    IdTipoDocumentoControl int NULL,
    NombreTipoDocumentoControl varchar(100) NULL,
    Tipo varchar(100) NULL
);

CREATE TABLE TiposInfracciones (
    IdTipoInfraccion int NULL,
    NombreTipoInfraccion varchar(100) NULL
);

CREATE TABLE TiposInmuebles (
    IdTipoInmueble varchar(20) NULL,
    NombreTipoInmueble varchar(100) NULL
);

CREATE TABLE TurnoCancha (
    fechaturno datetime NULL,
    horario varchar(10) NULL,
    idCancha int NULL,
    idCliente bigint NULL,
    NroDocSocio bigint NULL,
    NroDocVisitante bigint NULL,
    TipoDocSocio varchar(10) NULL,
    TipoDocVisitante varchar(10) NULL,
    TurnoFijo bit NULL
);

CREATE TABLE Vehiculos (
    Activo bit NULL,
    Color varchar(100) NULL,
    EstaAdentro bit NULL,
    FechaUltimoEgreso datetime NULL,
    FechaUltimoIngreso datetime NULL,
    IdCliente bigint NULL,
    IdMarcaVehiculo int NULL,
    IdModeloVehiculo int NULL,
    IdTipoAcceso varchar(20) NULL,
    NroDocPersona bigint NULL,
    NroDocVisitante bigint NULL,
    PatenteVehiculo varchar(100) NULL,
    RUTA datetime NULL,
    TipoDocPersona varchar(10) NULL,
    TipoDocVisitante varchar(10) NULL,
    VencimientoSeguro datetime NULL,
    VTV datetime NULL
);

CREATE TABLE Visitantes (
    Activo bit NULL,
    Celular varchar(100) NULL,
    CorreoElectronico varchar(100) NULL,
    Direccion varchar(100) NULL,
    FechaAlta datetime NULL,
    FechaNacimiento datetime NULL,
    FechaUltimoAcceso datetime NULL,
    Foto varbinary(max) NULL,
    IdLocalidad int NULL,
    NombreVisitante varchar(100) NULL,
    NroDocVisitante bigint NULL,
    Observacion varchar(max) NULL,
    Telefono varchar(100) NULL,
    TipoDocVisitante varchar(10) NULL
);

CREATE TABLE VisitasTrabajos (
    Comentarios varchar(max) NULL,
    FechaEgreso datetime NULL,
    FechaIngreso datetime NULL,
    IdMotivoIngreso int NULL,
    IdUsuario varchar(50) NULL,
    NroDocPersona bigint NULL,
    NumeroVisitaTrabajo bigint NULL,
    TipoDocPersona varchar(10) NULL
);

CREATE TABLE VisitasTrabajosPersonas (
    NrodocPersona bigint NULL,
    NumeroVisitaTrabajo bigint NULL,
    TipoDocPersona varchar(10) NULL
);

-- The vehicle entry log of the vehicle gate (Brivitia.SiCAP.SqlServer.Accesos) and the document types of
-- people and providers (Brivitia.Reglas.TiposDocumento).
CREATE TABLE Accesos (
    NumeroAcceso bigint NOT NULL PRIMARY KEY,
    PatenteVehiculo varchar(100) NULL,
    FechaIngreso datetime NULL,
    FechaEgreso datetime NULL,
    PorteriaIngreso varchar(20) NULL,
    IdPorteriaEgreso varchar(20) NULL,
    Comentarios varchar(max) NULL,
    IdAreaComun varchar(20) NULL,
    CantidadPersonas int NULL,
    TipoAcceso varchar(20) NULL,
    IdCliente bigint NULL,
    Carga varchar(100) NULL,
    NroRemito bigint NULL,
    Kilos decimal(18, 2) NULL,
    TipoDocVisitanteEntrevistante varchar(10) NULL,
    NroDocVisitanteEntrevistante bigint NULL,
    IdPropietarioAutorizante bigint NULL
);

CREATE TABLE TiposDocumento (
    TipoDocumento varchar(10) NOT NULL PRIMARY KEY,
    NombreTipoDocumento varchar(50) NULL,
    EsAutoincremental bit NOT NULL DEFAULT 0
);

-- Client categories with their late-payment interest and its tiers (the settlement's second to fifth due dates), the
-- report of each voucher type and letter, and the company's images (the logo of the reports).
CREATE TABLE Categorias (
    IdCategoria int NOT NULL PRIMARY KEY,
    NombreCategoria varchar(100) NOT NULL,
    IdInteres int NULL
);

CREATE TABLE Intereses (
    IdInteres int NOT NULL PRIMARY KEY,
    NombreInteres varchar(100) NOT NULL
);

CREATE TABLE InteresesDias (
    IdInteres int NOT NULL,
    DiasHasta int NOT NULL,
    Interes decimal(18, 2) NOT NULL
);

CREATE TABLE TiposComprobantesLetras (
    IdTipoComprobante varchar(50) NOT NULL,
    Letra varchar(10) NOT NULL,
    ArchivoAImprimir varchar(200) NULL,
    ArchivoAImprimirEmbebido bit NULL
);

-- The banks that the employees' table names, and the clients' geographic zones (filters of the owners' account statement).
CREATE TABLE Bancos (
    IdBanco int NOT NULL PRIMARY KEY,
    NombreBanco varchar(100) NOT NULL
);

CREATE TABLE ZonasGeograficas (
    IdZonaGeografica varchar(20) NOT NULL PRIMARY KEY,
    NombreZonaGeografica varchar(100) NOT NULL
);

-- The sales that the statement's button prints again (SiCAP records none: its vouchers are expenses, receipts and
-- agreements).
CREATE TABLE Ventas (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL,
  Fecha datetime NOT NULL, IdCliente bigint NOT NULL, ImporteTotal decimal(18,2) NOT NULL, Periodo int NULL, Observacion varchar(500) NULL, Usuario varchar(50) NULL, Anulado bit NOT NULL DEFAULT 0);
CREATE TABLE VentasProductos (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL,
  Orden int NOT NULL, IdProducto varchar(20) NOT NULL, NombreProducto varchar(200) NULL, Cantidad decimal(18,2) NOT NULL, Precio decimal(18,2) NOT NULL, Alicuota decimal(10,2) NOT NULL);
CREATE TABLE VentasObservaciones (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL,
  Linea int NOT NULL, Observacion varchar(500) NULL);

CREATE TABLE ParametrosImagenes (
    IdParametro varchar(50) NOT NULL PRIMARY KEY,
    Imagen varbinary(max) NULL
);

-- Reference data a new install starts from: document types, the town, the main gatehouse (the plant gate's
-- checks name it PRINCIPAL), the common areas (CASA, which every gate entry gets), the access types, the lot types (LOTE, which
-- a new lot gets) and sector, the state a new gatehouse note starts in (SINASIGNAR), the late-payment
-- interest that the settlement bills as extra charge 100, and the voucher types of the owners' accounts.
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('DNI', 'Documento Nacional de Identidad');
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('CUIT', 'Clave Única de Identificación Tributaria');
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('PAS', 'Pasaporte');
INSERT INTO Localidades (IdLocalidad, NombreLocalidad, IdProvincia) VALUES (1, 'Rosario', 'SF');
INSERT INTO Provincias (IdProvincia, NombreProvincia) VALUES ('SF', 'Santa Fe');
INSERT INTO Porterias (IdPorteria, NombrePorteria) VALUES ('PRINCIPAL', 'Principal');
INSERT INTO AreasComunes (IdAreaComun, NombreAreaComun) VALUES ('BARRIO', 'Barrio');
INSERT INTO AreasComunes (IdAreaComun, NombreAreaComun) VALUES ('PLANTA', 'Planta');
INSERT INTO AreasComunes (IdAreaComun, NombreAreaComun) VALUES ('CASA', 'Casa');
INSERT INTO TiposAccesos (IdtipoAcceso, NombreTipoAcceso, NecesitaAutorizacion, NecesitaEntrevista, SolicitaDatosCarga, IndicaProveedor, EsEmpleado, ImprimePaseVisita, ControlaVtoInduccSeg)
VALUES ('PROPIETARIO', 'Propietario', 0, 0, 0, 0, 0, 0, 0);
INSERT INTO TiposAccesos (IdtipoAcceso, NombreTipoAcceso, NecesitaAutorizacion, NecesitaEntrevista, SolicitaDatosCarga, IndicaProveedor, EsEmpleado, ImprimePaseVisita, ControlaVtoInduccSeg)
VALUES ('VISITA', 'Visita', 1, 1, 0, 0, 0, 1, 0);
INSERT INTO TiposAccesos (IdtipoAcceso, NombreTipoAcceso, NecesitaAutorizacion, NecesitaEntrevista, SolicitaDatosCarga, IndicaProveedor, EsEmpleado, ImprimePaseVisita, ControlaVtoInduccSeg)
VALUES ('CONTRATISTA', 'Contratista', 0, 0, 1, 1, 0, 0, 1);
INSERT INTO TiposAccesos (IdtipoAcceso, NombreTipoAcceso, NecesitaAutorizacion, NecesitaEntrevista, SolicitaDatosCarga, IndicaProveedor, EsEmpleado, ImprimePaseVisita, ControlaVtoInduccSeg)
VALUES ('EMPLEADO', 'Empleado', 0, 0, 0, 0, 1, 0, 1);
INSERT INTO TiposInmuebles (IdTipoInmueble, NombreTipoInmueble) VALUES ('CASA', 'Casa');
INSERT INTO TiposInmuebles (IdTipoInmueble, NombreTipoInmueble) VALUES ('LOTE', 'Lote');
INSERT INTO NovedadesEstados (IdEstadoNovedad, NombreEstadoNovedad, Posicion, SolicitaUsuario) VALUES ('SINASIGNAR', 'Sin asignar', 1, 0);
INSERT INTO Sectores (IdSector, NombreSector) VALUES ('NORTE', 'Norte');
INSERT INTO Categorias (IdCategoria, NombreCategoria, IdInteres) VALUES (1, 'Propietario', NULL);
INSERT INTO AdicionalesLiquidacion (IdAdicional, NombreAdicional, Monto, Activo, ImprimeVoucher, CantidadMeses, ModificaImporte, CantidadCuotas, CuotaActual)
VALUES (100, 'Interés punitorio', 0, 1, 0, 0, 0, NULL, NULL);
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, Grupo, EsPreElectronico, EsAnticipo, EsRecibo, GrabaLibro) VALUES ('EXPENSA', 'Expensa', 'EXPENSA', 0, 0, 0, 0);
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, Grupo, EsPreElectronico, EsAnticipo, EsRecibo, GrabaLibro) VALUES ('RECIBO', 'Recibo', 'RECIBO', 0, 0, 1, 0);
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, Grupo, EsPreElectronico, EsAnticipo, EsRecibo, GrabaLibro) VALUES ('CONVENIO', 'Convenio', 'CONVENIO', 0, 0, 0, 0);

-- The parameters that the parameters screen edits (it updates existing rows), with the values their readers take
-- when they are missing.
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'ACCESOSMESESDECONSULTA', 'Meses de consulta de accesos', '1');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'ALERTAPROPIETARIOSSALDOCTACTE', 'Alerta de propietarios con saldo', '50000');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'AREACOMUNACCESOS', 'Área común de los accesos', 'PLANTA');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'DIASVENCSEGUROVEHICULO', 'Días de aviso del vencimiento del seguro', '30');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'HUELLASDIGITALESGROUP', 'Grupo del lector de huellas', '1');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'HUELLASDIGITALESIP', 'Dirección del lector de huellas', '127.0.0.1');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'HUELLASDIGITALESPORT', 'Puerto del lector de huellas', '4370');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'HUELLASDIGITALESTIMEZONE', 'Zona horaria del lector de huellas', '1');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'INDICEMENSUALEXPENSAS', 'Índice mensual de interés de expensas', '1');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'INGRESOSEGRESOSUTILIZAHUELLA', 'Ingresos y egresos con lector de huellas', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'LEVANTANOVEDADES', 'Al entrar muestra las novedades', 'True');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'LEVANTATAREAS', 'Al entrar muestra las tareas', 'True');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'MODIFICAFECHAHORAINGRESO', 'Permite modificar fecha y hora de ingreso', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'MOSTRARNOMBREFANTASIAENCOMPROBANTES', 'Nombre de fantasía en comprobantes', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'POLITICASSEGURIDADCLAVES', 'Políticas de seguridad de claves', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'PROVEEDORREQUIEREFECHAHIGIENEYSEGURIDAD', 'Proveedor requiere fecha de higiene y seguridad', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'PROVEEDORREQUIEREFECHAINDEMNIDAD', 'Proveedor requiere fecha de indemnidad', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'PROVEEDORREQUIEREFECHAINDICEINCIDENCIA', 'Proveedor requiere fecha de índice de incidencia', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'PROVEEDORREQUIEREFECHARESOLUCION559', 'Proveedor requiere fecha de resolución 559', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'PUBLICOSHUELLASMODO', 'Modo del lector de huellas', 'Modo1');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'RECIBOSOLICITAFECHA', 'El recibo solicita fecha', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'SEMAFOROAMARILLO', 'Días del semáforo amarillo de documentos', '30');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'SEMAFOROAMARILLOVTOINDUCCSEG', 'Días del semáforo amarillo de la inducción', '30');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'SEMAFOROROJO', 'Días del semáforo rojo de documentos', '7');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'SEMAFOROROJOVTOINDUCCSEG', 'Días del semáforo rojo de la inducción', '7');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'VISUALIZARECIBO', 'Visualiza el recibo antes de imprimir', 'False');

-- The menu of Brivitia.SiCAP.Win: one row per screen that no other screen opens, grouped under a top row,
-- all granted to the role ADMIN. The rows SaldosCtaCteClientes and AsociacionTarjetaTemporales are also the
-- permissions that Reglas.Alertas asks for.
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('Vehiculos', 'Accesos de vehículos', 'Control de accesos por vehículos', 1, 0, 1, 1, NULL, 10, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ControlAccesos', 'Control de accesos - calendario', 'Vehículos en el interior y egresos del día por área común', 1, 0, 1, 1, 'Vehiculos', 11, 'Brivitia.SiCAP.Win', 'ControlAccesos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ControlAccesosABM', 'Accesos de vehículos', 'Listado de los accesos de vehículos', 1, 0, 1, 1, 'Vehiculos', 12, 'Brivitia.SiCAP.Win', 'ControlAccesosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ConsultarAccesos', 'Consulta de accesos', 'Consulta filtrada de los accesos de vehículos', 1, 0, 1, 1, 'Vehiculos', 13, 'Brivitia.SiCAP.Win', 'ConsultarAccesos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('VehiculosCambiarCod', 'Cambiar patente', 'Pasa los registros de una patente a otra', 1, 0, 1, 1, 'Vehiculos', 14, 'Brivitia.SiCAP.Win', 'VehiculosCambiarCod');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('VisitantesCambiarCod', 'Cambiar documento de visitante', 'Pasa los registros de un documento de visitante a otro', 1, 0, 1, 1, 'Vehiculos', 15, 'Brivitia.SiCAP.Win', 'VisitantesCambiarCod');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('Personas', 'Accesos de personas', 'Control de accesos por personas', 1, 0, 1, 1, NULL, 20, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ControlAccesosPersonas', 'Control de accesos de personas - calendario', 'Personas en el interior por área común', 1, 0, 1, 1, 'Personas', 21, 'Brivitia.SiCAP.Win', 'ControlAccesosPersonas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ControlAccesosABMPersonas', 'Accesos de personas', 'Listado de los ingresos y egresos de personas', 1, 0, 1, 1, 'Personas', 22, 'Brivitia.SiCAP.Win', 'ControlAccesosABMPersonas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('AdminIngresoEgreso', 'Ingreso y egreso a la planta', 'Ingreso y egreso de personas, empleados, proveedores y vehículos a la planta', 1, 0, 1, 1, 'Personas', 23, 'Brivitia.SiCAP.Win', 'AdminIngresoEgreso');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('AdministracionLectorHuellas', 'Lector de huellas', 'Conexión con el lector de huellas digitales y registro de sus marcas', 1, 0, 1, 1, 'Personas', 24, 'Brivitia.SiCAP.Win', 'AdministracionLectorHuellas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ConsultaPersonasPlanta', 'Personas en planta', 'Personas que están dentro de la planta', 1, 0, 1, 1, 'Personas', 25, 'Brivitia.SiCAP.Win', 'ConsultaPersonasPlanta');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('InformeAccesosPersonas', 'Informe de accesos de personas', 'Accesos de personas por patente, portería, proveedor, visitante o propietario', 1, 0, 1, 1, 'Personas', 26, 'Brivitia.SiCAP.Win', 'InformeAccesosPersonas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('InformeHoras', 'Informe de horas', 'Horas por persona, detalladas', 1, 0, 1, 1, 'Personas', 27, 'Brivitia.SiCAP.Win', 'InformeHoras');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('InformeHorasResumido', 'Informe de horas resumido', 'Horas por persona, resumidas', 1, 0, 1, 1, 'Personas', 28, 'Brivitia.SiCAP.Win', 'InformeHorasResumido');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ListadoAccesosNoAutorizados', 'Accesos no autorizados', 'Ingresos rechazados', 1, 0, 1, 1, 'Personas', 29, 'Brivitia.SiCAP.Win', 'ListadoAccesosNoAutorizados');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('Tarjetas', 'Tarjetas', 'Tarjetas y credenciales', 1, 0, 1, 1, NULL, 30, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('AsociacionTarjetaTemporales', 'Tarjetas temporales', 'Asociación de tarjetas temporales a personas', 1, 0, 1, 1, 'Tarjetas', 31, 'Brivitia.SiCAP.Win', 'AsociacionTarjetaTemporales');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ImpresionCredencial', 'Impresión de credenciales', 'Credencial de una persona', 1, 0, 1, 1, 'Tarjetas', 32, 'Brivitia.SiCAP.Win', 'ImpresionCredencial');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('Documentacion', 'Documentación', 'Documentación de contratistas', 1, 0, 1, 1, NULL, 35, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('DocumentacionEmpresas', 'Documentación de empresas', 'Documentos de los proveedores y su vigencia', 1, 0, 1, 1, 'Documentacion', 36, 'Brivitia.SiCAP.Win', 'DocumentacionEmpresas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('DocumentacionPersonas', 'Documentación de personas', 'Documentos de las personas y su vigencia', 1, 0, 1, 1, 'Documentacion', 37, 'Brivitia.SiCAP.Win', 'DocumentacionPersonas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ListadoDocumAVencer', 'Documentos a vencer', 'Documentos próximos a vencer', 1, 0, 1, 1, 'Documentacion', 38, 'Brivitia.SiCAP.Win', 'ListadoDocumAVencer');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('CargaVisitasTrabajos', 'Visitas y trabajos', 'Calendario de visitas y trabajos programados', 1, 0, 1, 1, 'Documentacion', 39, 'Brivitia.SiCAP.Win', 'CargaVisitasTrabajos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('Expensas', 'Expensas', 'Lotes, propietarios y expensas', 1, 0, 1, 1, NULL, 40, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('InmueblesABM', 'Lotes', 'Lotes del barrio', 1, 0, 1, 1, 'Expensas', 41, 'Brivitia.SiCAP.Win', 'InmueblesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('InmueblesPropietarios', 'Propietarios de lotes', 'Asignación de propietarios a los lotes', 1, 0, 1, 1, 'Expensas', 42, 'Brivitia.SiCAP.Win', 'InmueblesPropietarios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('AdicionalesABM', 'Adicionales', 'Cargos adicionales', 1, 0, 1, 1, 'Expensas', 43, 'Brivitia.SiCAP.Win', 'AdicionalesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('InmueblesAdicionales', 'Adicionales por lote', 'Asignación de adicionales a los lotes', 1, 0, 1, 1, 'Expensas', 44, 'Brivitia.SiCAP.Win', 'InmueblesAdicionales');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ModificarImporteAdicional', 'Modificar importe de adicional', 'Cambio del importe de un adicional por lote', 1, 0, 1, 1, 'Expensas', 45, 'Brivitia.SiCAP.Win', 'ModificarImporteAdicional');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('GeneracionLiquidacion', 'Liquidación de expensas', 'Generación de la liquidación mensual de expensas', 1, 0, 1, 1, 'Expensas', 46, 'Brivitia.SiCAP.Win', 'GeneracionLiquidacion');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ImpresionExpensas', 'Impresión de expensas', 'Impresión de las boletas de expensas', 1, 0, 1, 1, 'Expensas', 47, 'Brivitia.SiCAP.Win', 'ImpresionExpensas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('InfExpensas', 'Informe de expensas', 'Expensas liquidadas', 1, 0, 1, 1, 'Expensas', 48, 'Brivitia.SiCAP.Win', 'InfExpensas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('InfExpensasAdicionales', 'Informe de adicionales', 'Adicionales liquidados entre períodos', 1, 0, 1, 1, 'Expensas', 49, 'Brivitia.SiCAP.Win', 'InfExpensasAdicionales');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('InfInmueblesPropietarios', 'Informe de lotes y propietarios', 'Lotes y sus propietarios', 1, 0, 1, 1, 'Expensas', 50, 'Brivitia.SiCAP.Win', 'InfInmueblesPropietarios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('SaldosCtaCteClientes', 'Cuenta corriente de propietarios', 'Saldos de cuenta corriente con el detalle de expensas', 1, 0, 1, 1, 'Expensas', 51, 'Brivitia.SiCAP.Win', 'InfCtaCteDetalleClientesDesgloseExpensas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('Infracciones', 'Infracciones', 'Infracciones', 1, 0, 1, 1, NULL, 50, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('TiposInfraccionesABM', 'Tipos de infracción', 'Tipos de infracción', 1, 0, 1, 1, 'Infracciones', 51, 'Brivitia.SiCAP.Win', 'TiposInfraccionesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('InfraccionesABM', 'Infracciones', 'Infracciones y su precio', 1, 0, 1, 1, 'Infracciones', 52, 'Brivitia.SiCAP.Win', 'InfraccionesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('AsignacionDeInfracciones', 'Asignación de infracciones', 'Cargo de infracciones a un propietario', 1, 0, 1, 1, 'Infracciones', 53, 'Brivitia.SiCAP.Win', 'AsignacionDeInfracciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('InformesInfracciones', 'Informe de infracciones', 'Infracciones cargadas', 1, 0, 1, 1, 'Infracciones', 54, 'Brivitia.SiCAP.Win', 'InformesInfracciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('Canchas', 'Canchas', 'Canchas y turnos', 1, 0, 1, 1, NULL, 60, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ABMTipoCancha', 'Tipos de cancha', 'Tipos de cancha', 1, 0, 1, 1, 'Canchas', 61, 'Brivitia.SiCAP.Win', 'ABMTipoCancha');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ABMCanchas', 'Canchas', 'Canchas', 1, 0, 1, 1, 'Canchas', 62, 'Brivitia.SiCAP.Win', 'ABMCanchas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ABMTarifas', 'Tarifas', 'Tarifas de las canchas', 1, 0, 1, 1, 'Canchas', 63, 'Brivitia.SiCAP.Win', 'ABMTarifas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ABMTurnos', 'Turnos', 'Reserva de turnos de canchas', 1, 0, 1, 1, 'Canchas', 64, 'Brivitia.SiCAP.Win', 'ABMTurnos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('Datos', 'Datos', 'Datos del sistema', 1, 0, 1, 1, NULL, 70, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('PersonasABM', 'Personas', 'Personas', 1, 0, 1, 1, 'Datos', 71, 'Brivitia.SiCAP.Win', 'PersonasABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('VisitantesABM', 'Visitantes', 'Visitantes', 1, 0, 1, 1, 'Datos', 72, 'Brivitia.SiCAP.Win', 'VisitantesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('VehiculosABM', 'Vehículos', 'Vehículos', 1, 0, 1, 1, 'Datos', 73, 'Brivitia.SiCAP.Win', 'VehiculosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('MarcasVehiculosABM', 'Marcas de vehículos', 'Marcas de vehículos', 1, 0, 1, 1, 'Datos', 74, 'Brivitia.SiCAP.Win', 'MarcasVehiculosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ModelosVehiculosABM', 'Modelos de vehículos', 'Modelos de vehículos', 1, 0, 1, 1, 'Datos', 75, 'Brivitia.SiCAP.Win', 'ModelosVehiculosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('MotivosIngresoABM', 'Motivos de ingreso', 'Motivos de ingreso', 1, 0, 1, 1, 'Datos', 76, 'Brivitia.SiCAP.Win', 'MotivosIngresoABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('TiposAccesosDetalle', 'Tipo de acceso', 'Alta de un tipo de acceso', 1, 0, 1, 1, 'Datos', 77, 'Brivitia.SiCAP.Win', 'TiposAccesosDetalle');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('TiposAccesosImagenesABM', 'Imágenes de credenciales', 'Fondo de la credencial de cada tipo de acceso', 1, 0, 1, 1, 'Datos', 78, 'Brivitia.SiCAP.Win', 'TiposAccesosImagenesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('SectoresDetalle', 'Sector', 'Alta de un sector', 1, 0, 1, 1, 'Datos', 79, 'Brivitia.SiCAP.Win', 'SectoresDetalle');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('PCsABM', 'Porterías y PC', 'PC de cada portería', 1, 0, 1, 1, 'Datos', 80, 'Brivitia.SiCAP.Win', 'PCsABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('TiposDocumentosControlABM', 'Documentos a controlar', 'Tipos de documentos a controlar', 1, 0, 1, 1, 'Datos', 81, 'Brivitia.SiCAP.Win', 'TiposDocumentosControlABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('NovedadesABM', 'Novedades', 'Novedades de las porterías', 1, 0, 1, 1, 'Datos', 82, 'Brivitia.SiCAP.Win', 'NovedadesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('ParametrosDelUsuario', 'Parámetros', 'Parámetros de la empresa', 1, 0, 1, 1, 'Datos', 83, 'Brivitia.SiCAP.Win', 'ParametrosDelUsuario');
INSERT INTO RolesFunciones (IdRol, IdFuncion) SELECT 'ADMIN', Id FROM Funciones WHERE Archivo = 'Brivitia.SiCAP.Win' OR IdPadre IS NULL;
