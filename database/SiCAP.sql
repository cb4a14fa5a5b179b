-- Tablas de SiCAP (control de accesos, expensas, infracciones, canchas): las tablas y columnas
-- que usa el SQL de Brivitia.SiCAP.SqlServer (005). Se crea después de Brivitia.sql.

CREATE TABLE AccesosVisitantes (
    NrodocVisitante bigint NULL,
    NumeroAcceso int NULL,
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
    IdAreaComun varchar(50) NULL,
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
    Celular varchar(100) NULL,
    CorreoElectronico varchar(100) NULL,
    Direccion varchar(100) NULL,
    IdCliente int NULL,
    IdLocalidad int NULL,
    Nombrecliente varchar(100) NULL,
    NombrePropietario varchar(100) NULL,
    NroDocCliente bigint NULL,
    NroDocumento bigint NULL,
    NroDocVendedor bigint NULL,
    Telefono varchar(100) NULL,
    TipoDocCliente varchar(10) NULL,
    TipoDocumento varchar(10) NULL,
    TipoDocVendedor varchar(10) NULL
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
    idProveedor int NULL,
    IdSucursal int NULL,
    IdTipoComprobante varchar(50) NULL,
    ImporteALiquidar decimal(18, 2) NULL,
    Letra varchar(100) NULL,
    Liquidado bit NULL,
    NumeroComprobante int NULL,
    PeriodoLiquidacion int NULL
);

CREATE TABLE Conceptos (
    IdConcepto int NULL,
    IdRubroConcepto int NULL,
    ImprimeProveedor bit NULL,
    NombreConcepto varchar(100) NULL
);

CREATE TABLE CuentasCorrientes (
    CentroEmisor int NULL,
    Fecha datetime NULL,
    FechaVencimiento datetime NULL,
    IdCliente int NULL,
    IdSucursal int NULL,
    IdTipoComprobante varchar(50) NULL,
    ImporteTotal decimal(18, 2) NULL,
    Letra varchar(100) NULL,
    NumeroComprobante int NULL,
    Saldo decimal(18, 2) NULL
);

CREATE TABLE CuentasCorrientesPagos (
    IdTipoComprobante varchar(50) NULL,
    IdTipoComprobante2 varchar(50) NULL,
    NumeroComprobante int NULL,
    NumeroComprobante2 int NULL
);

CREATE TABLE DocumentosEmpresas (
    Detalle varchar(max) NULL,
    FechaDesde datetime NULL,
    FechaHasta datetime NULL,
    FechaIngreso datetime NULL,
    IdDocumentoEmpresa int NULL,
    IdProveedor int NULL,
    IdTipoDocumentoControl int NULL,
    IdUsuario varchar(50) NULL
);

CREATE TABLE DocumentosEmpresasPersonas (
    IdDocumentoEmpresa int NULL,
    IdTipoDocumentoControl int NULL,
    NrodocPersona bigint NULL,
    TipoDocPersona varchar(10) NULL
);

CREATE TABLE DocumentosPersonas (
    Detalle varchar(max) NULL,
    FechaDesde datetime NULL,
    FechaHasta datetime NULL,
    FechaIngreso datetime NULL,
    IdDocumentoPersona int NULL,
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
    NombreEmpleado varchar(100) NULL,
    NroDocEmpleado bigint NULL,
    TipoDocEmpleado varchar(10) NULL
);

CREATE TABLE Expensas (
    CoefParticipacion decimal(18, 2) NULL,
    CuartoVto datetime NULL,
    ExpensasInmueble decimal(18, 2) NULL,
    idCliente int NULL,
    IdExpensa int NULL,
    IdInmueble int NULL,
    ImporteCuartoVto decimal(18, 2) NULL,
    ImportePrimerVto decimal(18, 2) NULL,
    ImporteQuintoVto decimal(18, 2) NULL,
    ImporteSegundoVto decimal(18, 2) NULL,
    ImporteTercerVto decimal(18, 2) NULL,
    NombrePropietario varchar(100) NULL,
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
    IdAreaComun varchar(50) NULL,
    IdCliente int NULL,
    IdPorteriaEgreso int NULL,
    IdPorteriaIngreso int NULL,
    IdTipoAcceso varchar(50) NULL,
    IdUsuario varchar(50) NULL,
    Kilos decimal(18, 2) NULL,
    LogIngreso varchar(max) NULL,
    NroDocAutorizante bigint NULL,
    NroDocEntrevistante bigint NULL,
    NroDocPersona bigint NULL,
    NroDocResponsable bigint NULL,
    NroRemito int NULL,
    NumeroIngresoEgreso int NULL,
    PatenteVehiculoEgreso varchar(100) NULL,
    PatenteVehiculoIngreso varchar(100) NULL,
    TipoDocAutorizante varchar(10) NULL,
    TipoDocEntrevistante varchar(10) NULL,
    TipoDocPersona varchar(10) NULL,
    TipoDocResponsable varchar(10) NULL
);

CREATE TABLE Inmuebles (
    CoefParticipacion decimal(18, 2) NULL,
    Direccion varchar(100) NULL,
    IdInmueble int NULL,
    IdSector varchar(50) NULL,
    IdTipoInmueble varchar(50) NULL,
    NumeroCatastro int NULL,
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
    IdCliente int NULL,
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
    IdProveedor int NULL,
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
    IdProvincia int NULL,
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
    NombreModeloVehiculo varchar(100) NULL
);

CREATE TABLE MotivosIngreso (
    IdMotivoIngreso int NULL,
    NombreMotivoIngreso varchar(100) NULL,
    SolicitaEmpleado bit NULL
);

CREATE TABLE MovimientosInfracciones (
    Fecha datetime NULL,
    idCliente int NULL,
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
    Cantidad int NULL,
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
    idProveedor int NULL,
    IdSucursal int NULL,
    IdTipoComprobante varchar(50) NULL,
    ImporteALiquidar decimal(18, 2) NULL,
    Letra varchar(100) NULL,
    Liquidado bit NULL,
    NumeroComprobante int NULL,
    Orden int NULL,
    PeriodoLiquidacion int NULL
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
    idAreaComun varchar(50) NULL,
    IdEstadoNovedad varchar(50) NULL,
    IdNovedad int NULL,
    IdPorteria int NULL,
    Observacion varchar(max) NULL,
    Usuario varchar(100) NULL,
    UsuarioAsignado varchar(100) NULL
);

CREATE TABLE NovedadesEstados (
    IdEstadoNovedad varchar(50) NULL,
    NombreEstadoNovedad varchar(100) NULL,
    Posicion int NULL,
    SolicitaUsuario bit NULL
);

CREATE TABLE PCs (
    ConectaAutmaticamente bit NULL,
    IdPorteria int NULL,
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
    IdAreaComun varchar(50) NULL,
    IdLocalidad int NULL,
    IdProveedor int NULL,
    IdTipoAcceso varchar(50) NULL,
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
    IdPorteria int NULL,
    NombrePorteria varchar(100) NULL
);

CREATE TABLE Propietarios (
    Activo bit NULL
);

CREATE TABLE Proveedores (
    Celular varchar(100) NULL,
    IdProveedor int NULL,
    NombreProveedor varchar(100) NULL,
    NroDocPersona bigint NULL,
    NroDocProveedor bigint NULL,
    Telefono varchar(100) NULL,
    TipoDocPersona varchar(10) NULL,
    TipoDocProveedor varchar(10) NULL
);

CREATE TABLE Provincias (
    IdProvincia int NULL,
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
    IdSector varchar(50) NULL,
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
    IdtipoAcceso varchar(50) NULL,
    ImprimePaseVisita bit NULL,
    IndicaProveedor bit NULL,
    NecesitaAutorizacion bit NULL,
    NecesitaEntrevista bit NULL,
    NombreTipoAcceso varchar(100) NULL,
    SolicitaDatosCarga bit NULL
);

CREATE TABLE TiposAccesosDocumentos (
    IdTipoAcceso varchar(50) NULL,
    IdTipoDocumentoControl int NULL,
    Obligatorio bit NULL
);

CREATE TABLE TiposAccesosImagenes (
    ColorFuente varchar(100) NULL,
    Foto varbinary(max) NULL,
    IdTipoAcceso varchar(50) NULL,
    IdTipoAccesoImagen int NULL
);

CREATE TABLE TiposComprobantes (
    DescripcionAbrev varchar(100) NULL,
    Grupo varchar(100) NULL,
    IdTipoComprobante varchar(50) NULL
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
    IdTipoInmueble varchar(50) NULL,
    NombreTipoInmueble varchar(100) NULL
);

CREATE TABLE TurnoCancha (
    fechaturno datetime NULL,
    horario varchar(10) NULL,
    idCancha int NULL,
    idCliente int NULL,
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
    IdCliente int NULL,
    IdMarcaVehiculo int NULL,
    IdModeloVehiculo int NULL,
    IdTipoAcceso varchar(50) NULL,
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
    NumeroVisitaTrabajo int NULL,
    TipoDocPersona varchar(10) NULL
);

CREATE TABLE VisitasTrabajosPersonas (
    NrodocPersona bigint NULL,
    NumeroVisitaTrabajo int NULL,
    TipoDocPersona varchar(10) NULL
);
