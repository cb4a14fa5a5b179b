-- SiClub (club and golf management): the tables and columns that the SQL of parts Brivitia.SiClub.SqlServer and Brivitia.SiClub.Reglas uses.
-- Run after database/Brivitia.sql. Members live in the shared Clientes table; Socios and Categorias
-- are views that give the member and category rows the names part of the SQL reads them under.
-- The shared tables (Localidades, Empleados, Bancos, TiposDocumento, CategoriasFiscales, Productos,
-- TiposComprobantes, Ventas*, VentasNumeros, CuentasCorrientesPagos, ContabilidadCuentas,
-- CuentasBancariasClase) are vertical-neutral and may move to database/Brivitia.sql.

CREATE TABLE Localidades (IdLocalidad int NOT NULL PRIMARY KEY, NombreLocalidad varchar(100) NOT NULL, IdProvincia varchar(10) NULL);
CREATE TABLE Bancos (IdBanco int NOT NULL PRIMARY KEY, NombreBanco varchar(100) NOT NULL, Empresa int NULL, Convenio int NULL, Servicio varchar(20) NULL);
CREATE TABLE Empleados (IdEmpleado int NOT NULL PRIMARY KEY, NombreEmpleado varchar(100) NOT NULL, IdBanco int NULL);
CREATE TABLE TiposDocumento (TipoDocumento varchar(10) NOT NULL PRIMARY KEY, NombreTipoDocumento varchar(50) NULL, EsAutoincremental bit NOT NULL DEFAULT 0);
CREATE TABLE CategoriasFiscales (IdCategoriaFiscal int NOT NULL PRIMARY KEY, NombreCategoriaFiscal varchar(50) NOT NULL);
CREATE TABLE CuentasBancariasClase (IdCuentaBancariaClase int NOT NULL PRIMARY KEY, NombreCuentaBancariaClase varchar(50) NOT NULL);
CREATE TABLE Calles (IdCalle int NOT NULL PRIMARY KEY, NombreCalle varchar(100) NOT NULL);
CREATE TABLE ContabilidadCuentas (IdCuenta bigint NOT NULL PRIMARY KEY, NombreCuenta varchar(100) NOT NULL);
CREATE TABLE Productos (IdProducto varchar(20) NOT NULL PRIMARY KEY, NombreProducto varchar(200) NOT NULL, Alicuota decimal(10,2) NOT NULL DEFAULT 0, EsObservacion bit NOT NULL DEFAULT 0);
CREATE TABLE TiposComprobantes (IdTipoComprobante varchar(10) NOT NULL PRIMARY KEY, DescripcionAbrev varchar(30) NULL, UtilizaImpuestos bit NOT NULL DEFAULT 0);
CREATE TABLE ComprasNumeros (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraFiscal varchar(1) NOT NULL, CentroEmisor int NOT NULL, Numero bigint NOT NULL);
CREATE TABLE VentasNumeros (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraFiscal varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, Numero bigint NOT NULL, Fecha datetime NULL);
CREATE TABLE Ventas (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL,
  Fecha datetime NOT NULL, IdCliente bigint NOT NULL, ImporteTotal decimal(18,2) NOT NULL, Periodo int NULL, Observacion varchar(500) NULL, Usuario varchar(50) NULL, Anulado bit NOT NULL DEFAULT 0);
CREATE TABLE VentasProductos (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL,
  Orden int NOT NULL, IdProducto varchar(20) NOT NULL, NombreProducto varchar(200) NULL, Cantidad decimal(18,2) NOT NULL, Precio decimal(18,2) NOT NULL, Alicuota decimal(10,2) NOT NULL);
CREATE TABLE VentasObservaciones (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL,
  Linea int NOT NULL, Observacion varchar(500) NULL);
CREATE TABLE CuentasCorrientesPagos (IdSucursal int NOT NULL, Periodo int NOT NULL, IdCliente bigint NOT NULL, Fecha datetime NOT NULL, Importe decimal(18,2) NOT NULL, TipoLiquidacion varchar(20) NULL);

-- Members: the shared customers table.
CREATE TABLE Clientes (
  IdCliente bigint NOT NULL PRIMARY KEY, CodigoCliente bigint NOT NULL, NombreCliente varchar(100) NOT NULL, NombreDeFantasia varchar(100) NULL,
  Direccion varchar(200) NULL, IdLocalidad int NULL, Telefono varchar(50) NULL, FechaNacimiento datetime NULL, NroOperacion int NULL, CorreoElectronico varchar(100) NULL,
  Celular varchar(50) NULL, NombreTrabajo varchar(100) NULL, DireccionTrabajo varchar(200) NULL, TelefonoTrabajo varchar(50) NULL, CorreoTrabajo varchar(100) NULL,
  IdLocalidadTrabajo int NULL, FechaIngresoTrabajo datetime NULL, FechaAlta datetime NULL, SaldoPendiente decimal(18,2) NULL, IdClienteGarante bigint NULL,
  IdCategoria int NULL, IdCategoriaFiscal int NULL, Cuit varchar(20) NULL, IdVendedor int NULL, Observacion varchar(500) NULL, idListaPrecios int NULL,
  IdZonaGeografica varchar(20) NULL, LimiteDeCredito decimal(18,2) NULL, IdSucursalAsociada int NULL, DescuentoRecargoPorc decimal(10,2) NULL, Activo bit NULL,
  IdTipoComprobante varchar(10) NULL, IdFormasPago int NULL, IdTransportista int NULL, IngresosBrutos varchar(20) NULL, InscriptoIBStaFe bit NULL, LocalIB bit NULL,
  ConvMultilateralIB bit NULL, NumeroLote bigint NULL, IdCaja int NULL, GeoLocalizacionLat float NULL, GeoLocalizacionLng float NULL, IdTipoDeExension smallint NULL,
  AnioExension int NULL, NroCertExension varchar(50) NULL, NroCertPropio varchar(50) NULL, TipoDocCliente varchar(10) NULL, NroDocCliente bigint NULL,
  DescuentoRecargoPorc2 decimal(10,2) NULL, IdClienteCtaCte bigint NULL, PaginaWeb varchar(100) NULL, LimiteDiasVtoFactura int NULL, ModificarDatos bit NULL,
  EsResidente bit NULL, Sexo varchar(1) NULL, Handicap int NULL, IdCobrador int NULL, IdProfesion int NULL, FechaBaja datetime NULL, idMotivoBaja int NULL,
  FechaUltimoAcceso datetime NULL, EsVisitante bit NULL, Matricula int NULL, DebitoDirecto bit NULL, CBU decimal(22,0) NULL, NombreCuenta varchar(100) NULL,
  IdCuentaBancariaClase int NULL, IdEstado int NULL, IdTipoCliente int NULL, DireccionAdicional varchar(200) NULL, VerEnConsultas bit NULL, IdCalle int NULL,
  Altura int NULL, IdCalle2 int NULL, Altura2 int NULL, IdDadoAltaPor int NULL, HabilitarVisita bit NULL, Direccion2 varchar(200) NULL, IdLocalidad2 int NULL,
  RepartoIndependiente bit NULL, NivelAutorizacion smallint NULL, EsClienteGenerico bit NULL, UtilizaAppSoporte bit NULL, CodigoClienteLetras varchar(20) NULL,
  SiMovilIdUsuario varchar(50) NULL, SiMovilClave varchar(50) NULL, Alicuota2deProducto varchar(30) NULL, CertificadoMiPyme bit NULL, Foto varbinary(max) NULL, IdSucursal int NULL);

-- The audit copy of Clientes: the operation, when and by whom, then every column of Clientes in order.
CREATE TABLE AuditoriaClientes (OperacionAuditoria varchar(20) NOT NULL, FechaAuditoria datetime NOT NULL, UsuarioAuditoria varchar(50) NULL,
  IdCliente bigint NOT NULL, CodigoCliente bigint NOT NULL, NombreCliente varchar(100) NOT NULL, NombreDeFantasia varchar(100) NULL,
  Direccion varchar(200) NULL, IdLocalidad int NULL, Telefono varchar(50) NULL, FechaNacimiento datetime NULL, NroOperacion int NULL, CorreoElectronico varchar(100) NULL,
  Celular varchar(50) NULL, NombreTrabajo varchar(100) NULL, DireccionTrabajo varchar(200) NULL, TelefonoTrabajo varchar(50) NULL, CorreoTrabajo varchar(100) NULL,
  IdLocalidadTrabajo int NULL, FechaIngresoTrabajo datetime NULL, FechaAlta datetime NULL, SaldoPendiente decimal(18,2) NULL, IdClienteGarante bigint NULL,
  IdCategoria int NULL, IdCategoriaFiscal int NULL, Cuit varchar(20) NULL, IdVendedor int NULL, Observacion varchar(500) NULL, idListaPrecios int NULL,
  IdZonaGeografica varchar(20) NULL, LimiteDeCredito decimal(18,2) NULL, IdSucursalAsociada int NULL, DescuentoRecargoPorc decimal(10,2) NULL, Activo bit NULL,
  IdTipoComprobante varchar(10) NULL, IdFormasPago int NULL, IdTransportista int NULL, IngresosBrutos varchar(20) NULL, InscriptoIBStaFe bit NULL, LocalIB bit NULL,
  ConvMultilateralIB bit NULL, NumeroLote bigint NULL, IdCaja int NULL, GeoLocalizacionLat float NULL, GeoLocalizacionLng float NULL, IdTipoDeExension smallint NULL,
  AnioExension int NULL, NroCertExension varchar(50) NULL, NroCertPropio varchar(50) NULL, TipoDocCliente varchar(10) NULL, NroDocCliente bigint NULL,
  DescuentoRecargoPorc2 decimal(10,2) NULL, IdClienteCtaCte bigint NULL, PaginaWeb varchar(100) NULL, LimiteDiasVtoFactura int NULL, ModificarDatos bit NULL,
  EsResidente bit NULL, Sexo varchar(1) NULL, Handicap int NULL, IdCobrador int NULL, IdProfesion int NULL, FechaBaja datetime NULL, idMotivoBaja int NULL,
  FechaUltimoAcceso datetime NULL, EsVisitante bit NULL, Matricula int NULL, DebitoDirecto bit NULL, CBU decimal(22,0) NULL, NombreCuenta varchar(100) NULL,
  IdCuentaBancariaClase int NULL, IdEstado int NULL, IdTipoCliente int NULL, DireccionAdicional varchar(200) NULL, VerEnConsultas bit NULL, IdCalle int NULL,
  Altura int NULL, IdCalle2 int NULL, Altura2 int NULL, IdDadoAltaPor int NULL, HabilitarVisita bit NULL, Direccion2 varchar(200) NULL, IdLocalidad2 int NULL,
  RepartoIndependiente bit NULL, NivelAutorizacion smallint NULL, EsClienteGenerico bit NULL, UtilizaAppSoporte bit NULL, CodigoClienteLetras varchar(20) NULL,
  SiMovilIdUsuario varchar(50) NULL, SiMovilClave varchar(50) NULL, Alicuota2deProducto varchar(30) NULL, CertificadoMiPyme bit NULL, Foto varbinary(max) NULL, IdSucursal int NULL);

CREATE TABLE Profesiones (IdProfesion int NOT NULL PRIMARY KEY, NombreProfesion varchar(100) NOT NULL);
CREATE TABLE MotivosBaja (IdMotivoBaja int NOT NULL PRIMARY KEY, NombreMotivoBaja varchar(100) NOT NULL);
CREATE TABLE CategoriasSocios (IdCategoriaSocio int NOT NULL PRIMARY KEY, NombreCategoriaSocio varchar(100) NOT NULL, ImporteCuota decimal(18,2) NOT NULL DEFAULT 0,
  DetalleExtra varchar(200) NULL, IdCuentaContableCobC varchar(20) NULL, IdCuentaContableCobD varchar(20) NULL, IdCuentaContableEmiC varchar(20) NULL, IdCuentaContableEmiD varchar(20) NULL,
  IdCategoriaMayorEdad int NULL, IdCategoriaExtra1 int NULL, IdCategoriaExtra2 int NULL, IdCategoriaExtra3 int NULL, IdCategoriaExtra4 int NULL,
  AcumuladoCred decimal(18,2) NULL, AcumuladoDeb decimal(18,2) NULL, PuedeJugarGolf bit NOT NULL DEFAULT 0, EsVitalicio bit NOT NULL DEFAULT 0);
CREATE TABLE CategoriasImagenes (IdCategoria int NOT NULL PRIMARY KEY, Foto varbinary(max) NULL, FotoReverso varbinary(max) NULL, ColorFuente varchar(30) NULL, ColorFuenteVto varchar(30) NULL);
CREATE TABLE ActividadesSocios (IdActividad int NOT NULL PRIMARY KEY, NombreActividad varchar(100) NOT NULL, IdCuenta bigint NULL, IdCuentaSecundaria bigint NULL);
CREATE TABLE CategoriasActividades (IdCategoriaActividad int NOT NULL, NombreCategoriaActividad varchar(100) NOT NULL, IdActividad int NOT NULL,
  ImporteCategoriaActividad decimal(18,2) NOT NULL DEFAULT 0, IdProducto varchar(20) NULL, PRIMARY KEY (IdActividad, IdCategoriaActividad));
CREATE TABLE SociosActividades (IdCliente bigint NOT NULL, IdActividad int NOT NULL, IdCategoriaActividad int NOT NULL);

-- Current accounts of the members: fees (CUOTA) and receipts (RECIBO); the auxiliary table holds payments not yet posted.
CREATE TABLE CtasCtesSocios (tipoDocSocio varchar(10) NOT NULL, nroDocSocio bigint NOT NULL, Periodo int NOT NULL, IdTipoComprobante varchar(10) NOT NULL,
  NumeroComprobante bigint NOT NULL, Fecha datetime NULL, FechaVencimiento datetime NULL, ImporteTotal decimal(18,2) NULL, Saldo decimal(18,2) NULL, IdFormaPago int NULL,
  IdCategoria int NULL, Observacion varchar(500) NULL, IdTipoComprobante2 varchar(10) NULL, NumeroComprobante2 bigint NULL, Periodo2 int NULL,
  ImportePesos decimal(18,2) NULL, ImporteDolares decimal(18,2) NULL, ImporteEuros decimal(18,2) NULL, ImporteCheques decimal(18,2) NULL, ImporteTickets decimal(18,2) NULL,
  ImporteTransfBancaria decimal(18,2) NULL, IdCuentaBancaria int NULL);
CREATE TABLE CtasCtesSociosAuxiliarPagos (tipoDocSocio varchar(10) NOT NULL, nroDocSocio bigint NOT NULL, Periodo int NOT NULL, IdTipoComprobante varchar(10) NOT NULL,
  NumeroComprobante bigint NOT NULL, Fecha datetime NULL, FechaVencimiento datetime NULL, ImporteTotal decimal(18,2) NULL, Saldo decimal(18,2) NULL, IdFormaPago int NULL,
  IdCategoria int NULL, Observacion varchar(500) NULL, IdTipoComprobante2 varchar(10) NULL, NumeroComprobante2 bigint NULL, Periodo2 int NULL,
  ImportePesos decimal(18,2) NULL, ImporteDolares decimal(18,2) NULL, ImporteEuros decimal(18,2) NULL, ImporteCheques decimal(18,2) NULL, ImporteTickets decimal(18,2) NULL,
  ImporteTransfBancaria decimal(18,2) NULL, IdCuentaBancaria int NULL);
CREATE TABLE CtasCtesSociosPagos (IdSucursal int NOT NULL, tipoDocSocio varchar(10) NOT NULL, nroDocSocio bigint NOT NULL, Periodo int NOT NULL, IdTipoComprobante varchar(10) NOT NULL,
  NumeroComprobante bigint NOT NULL, IdTipoComprobante2 varchar(10) NULL, NumeroComprobante2 bigint NULL, Periodo2 int NULL, Importe decimal(18,2) NULL, ImporteCuota decimal(18,2) NULL);

-- Courts and bookings.
CREATE TABLE TipoCancha (idTipoCancha int NOT NULL PRIMARY KEY, NombretipoCancha varchar(100) NOT NULL);
-- The court types that ABMTurnos' pictures name (Tenis_01, Futbol_01, Golf_01, Paddle_01), in that order.
INSERT INTO TipoCancha (idTipoCancha, NombretipoCancha) VALUES (1, 'Tenis'), (2, 'Futbol'), (3, 'Golf'), (4, 'Paddle');
CREATE TABLE Canchas (idCancha int NOT NULL PRIMARY KEY, NombreCancha varchar(100) NOT NULL, capacidad int NOT NULL, habilitada bit NOT NULL, idTipoCancha int NOT NULL,
  horausoDesde varchar(5) NULL, horausoHasta varchar(5) NULL, Eliminado bit NOT NULL DEFAULT 0);
CREATE TABLE tarifaCancha (idTarifa int NOT NULL PRIMARY KEY, horaDesde varchar(5) NOT NULL, horaHasta varchar(5) NOT NULL, idCancha int NOT NULL, monto decimal(18,2) NOT NULL,
  MontoVisitante decimal(18,2) NULL);
CREATE TABLE turnocancha (idCancha int NOT NULL, fechaturno datetime NOT NULL, horario varchar(5) NOT NULL, TipoDocSocio varchar(10) NULL, NroDocSocio bigint NULL,
  TipoDocVisitante varchar(10) NULL, NroDocVisitante bigint NULL, TurnoFijo bit NULL);

-- Visitors.
CREATE TABLE Visitantes (TipoDocVisitante varchar(10) NOT NULL, NroDocVisitante bigint NOT NULL, NombreVisitante varchar(100) NOT NULL, Direccion varchar(200) NULL,
  IdLocalidad int NULL, Telefono varchar(50) NULL, Celular varchar(50) NULL, CorreoElectronico varchar(100) NULL, FechaNacimiento datetime NULL, FechaAlta datetime NULL,
  Observacion varchar(500) NULL, Foto varbinary(max) NULL, FechaUltimoAcceso datetime NULL, PRIMARY KEY (TipoDocVisitante, NroDocVisitante));

-- Golf: tournaments, their categories, fees and players, and the federation's golfers.
CREATE TABLE TiposTorneos (IdTipoTorneo int NOT NULL PRIMARY KEY, NombreTipoTorneo varchar(100) NOT NULL, HandicapAl85 bit NULL);
CREATE TABLE CategoriasTorneos (IdCategoriaTorneo int NOT NULL PRIMARY KEY, NombreCategoriaTorneo varchar(100) NOT NULL, NoSePuedeEliminar bit NULL);
CREATE TABLE TarifasGolf (IdTarifaGolf int NOT NULL PRIMARY KEY, NombreTarifaGolf varchar(100) NOT NULL, MontoSugerido decimal(18,2) NULL, AñosDesde int NULL, AñosHasta int NULL,
  ParaVisitante bit NOT NULL DEFAULT 0);
CREATE TABLE CategoriasSociosTarifasGolf (IdCategoriaSocio int NOT NULL, IdTarifaGolf int NOT NULL);
CREATE TABLE Torneos (IdTorneo int NOT NULL PRIMARY KEY, NombreTorneo varchar(100) NOT NULL, IdTipoTorneo int NOT NULL, Estado bit NOT NULL, FechaInicio datetime NULL,
  FechaFin datetime NULL, MaximoJugadores int NULL);
CREATE TABLE TorneosCategorias (IdTorneo int NOT NULL, IdCategoriaTorneo int NOT NULL);
CREATE TABLE TorneosFechas (IdTorneo int NOT NULL, FechaJuego datetime NOT NULL);
CREATE TABLE TorneosTarifasGolf (IdTorneo int NOT NULL, IdTarifaGolf int NOT NULL, Monto decimal(18,2) NULL);
CREATE TABLE TorneosSocios (IdTorneo int NOT NULL, TipoDocSocio varchar(10) NOT NULL, NroDocSocio bigint NOT NULL, FechaInscripcion datetime NULL, Pago bit NULL,
  MontoAbonado decimal(18,2) NULL, Handicap int NULL, IdCategoriaTorneo int NULL, IdTarifaGolf int NULL);
CREATE TABLE Golfistas (Matricula int NOT NULL, Nombre varchar(100) NULL, IdClub varchar(50) NULL, Handicap int NULL, FechaNacimiento datetime NULL, Sexo varchar(1) NULL, IdCategoria varchar(20) NULL);

-- Settlements of the monthly charges.
CREATE TABLE Liquidaciones (PeriodoLiquidacion int NOT NULL, IdSucursal int NOT NULL, FechaLiquidacion datetime NOT NULL, TotalExpensas decimal(18,2) NOT NULL DEFAULT 0,
  TotalAlquiler decimal(18,2) NOT NULL DEFAULT 0, TotalServicios decimal(18,2) NOT NULL DEFAULT 0, TotalTasaMunicipal decimal(18,2) NOT NULL DEFAULT 0,
  TotalGastosAdmin decimal(18,2) NOT NULL DEFAULT 0, TotalAlquilerAnterior decimal(18,2) NOT NULL DEFAULT 0, TotalGastosOperativos decimal(18,2) NOT NULL DEFAULT 0,
  TotalLiquidacion decimal(18,2) NOT NULL DEFAULT 0, FechaFacturado datetime NULL, TotalGastosNoGravado decimal(18,2) NULL, TotalGastosIVA105 decimal(18,2) NULL,
  TotalGastosNeto105 decimal(18,2) NULL, TotalGastosIVA210 decimal(18,2) NULL, TotalGastosNeto210 decimal(18,2) NULL, TotalGastosIVA270 decimal(18,2) NULL,
  TotalGastosNeto270 decimal(18,2) NULL, PRIMARY KEY (PeriodoLiquidacion, IdSucursal));
CREATE TABLE LiquidacionesCargos (PeriodoLiquidacion int NOT NULL, IdLiquidacionCargo int NOT NULL, IdSucursal int NOT NULL, IdCliente bigint NOT NULL, Categoria varchar(100) NULL,
  ImporteAlquiler decimal(18,2) NULL, ImporteTasaMunicipal decimal(18,2) NULL, ImporteExpensaAdicionalEslora decimal(18,2) NULL, ImporteExpensaAdicionalAlturaTotal decimal(18,2) NULL,
  ImporteTotal decimal(18,2) NOT NULL, FechaVencimiento1 datetime NULL, ImporteVencimiento1 decimal(18,2) NULL, FechaVencimiento2 datetime NULL, ImporteVencimiento2 decimal(18,2) NULL,
  ImporteTotalAdicionales decimal(18,2) NOT NULL DEFAULT 0, PorcDevengado decimal(10,2) NOT NULL DEFAULT 0, ObservacionExpensasDevExpensas varchar(500) NULL,
  IdTipoComprobante varchar(10) NULL, Letra varchar(1) NULL, CentroEmisor smallint NULL, NumeroComprobante bigint NULL, ImporteComprobante decimal(18,2) NULL);
CREATE TABLE LiquidacionesDetallesClientes (PeriodoLiquidacion int NOT NULL, IdSucursal int NOT NULL, Item int NOT NULL, IdLiquidacionCargo int NOT NULL, IdCliente bigint NOT NULL,
  IdCategoria int NULL, IdActividad int NULL, IdFacturarA bigint NULL, Titular varchar(100) NULL, IdCategoriaSocio int NULL, CategoriaActividad varchar(100) NULL,
  Actividad varchar(100) NULL, Importe decimal(18,2) NOT NULL, Cantidad decimal(18,2) NULL, CantidadPersonas decimal(18,2) NULL, Precio decimal(18,2) NULL, Observacion varchar(500) NULL);
-- The invoiced charges of the settlements (one per invoice, with its open balance): the receipts printing reads them.
CREATE TABLE CuentasCorrientes (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, Letra varchar(1) NOT NULL, CentroEmisor smallint NOT NULL,
  NumeroComprobante bigint NOT NULL, IdCliente bigint NOT NULL, IdCategoria int NULL, Fecha datetime NULL, ImporteTotal decimal(18,2) NULL, Saldo decimal(18,2) NULL);
CREATE TABLE LiquidacionesObservaciones (PeriodoLiquidacion int NOT NULL, IdSucursal int NOT NULL, IdLiquidacionObservacion int NOT NULL, IdCliente bigint NOT NULL, Observacion varchar(500) NULL);

-- The member categories under the names the Categorias rules and the member SQL read.
CREATE VIEW Categorias AS
  SELECT IdCategoriaSocio AS IdCategoria, NombreCategoriaSocio AS NombreCategoria, ImporteCuota, DetalleExtra, IdCategoriaMayorEdad, PuedeJugarGolf, EsVitalicio
  FROM CategoriasSocios;

-- The members under the names the tournament, booking and account SQL read, with every column of Clientes but
-- IdTipoComprobante (the tournament's players are loaded from it as whole members; the fee SQL joins it to CtasCtesSocios
-- and reads that table's IdTipoComprobante unqualified).
CREATE VIEW Socios AS
  SELECT C.IdCliente, C.CodigoCliente, C.NombreCliente, C.NombreDeFantasia, C.Direccion, C.IdLocalidad, C.Telefono, C.FechaNacimiento,
    C.NroOperacion, C.CorreoElectronico, C.Celular, C.NombreTrabajo, C.DireccionTrabajo, C.TelefonoTrabajo, C.CorreoTrabajo, C.IdLocalidadTrabajo,
    C.FechaIngresoTrabajo, C.FechaAlta, C.SaldoPendiente, C.IdClienteGarante, C.IdCategoria, C.IdCategoriaFiscal, C.Cuit, C.IdVendedor,
    C.Observacion, C.idListaPrecios, C.IdZonaGeografica, C.LimiteDeCredito, C.IdSucursalAsociada, C.DescuentoRecargoPorc, C.Activo, C.IdFormasPago,
    C.IdTransportista, C.IngresosBrutos, C.InscriptoIBStaFe, C.LocalIB, C.ConvMultilateralIB, C.NumeroLote, C.IdCaja, C.GeoLocalizacionLat,
    C.GeoLocalizacionLng, C.IdTipoDeExension, C.AnioExension, C.NroCertExension, C.NroCertPropio, C.TipoDocCliente, C.NroDocCliente,
    C.DescuentoRecargoPorc2, C.IdClienteCtaCte, C.PaginaWeb, C.LimiteDiasVtoFactura, C.ModificarDatos, C.EsResidente, C.Sexo, C.Handicap,
    C.IdCobrador, C.IdProfesion, C.FechaBaja, C.idMotivoBaja, C.FechaUltimoAcceso, C.EsVisitante, C.Matricula, C.DebitoDirecto, C.CBU,
    C.NombreCuenta, C.IdCuentaBancariaClase, C.IdEstado, C.IdTipoCliente, C.DireccionAdicional, C.VerEnConsultas, C.IdCalle, C.Altura, C.IdCalle2,
    C.Altura2, C.IdDadoAltaPor, C.HabilitarVisita, C.Direccion2, C.IdLocalidad2, C.RepartoIndependiente, C.NivelAutorizacion, C.EsClienteGenerico,
    C.UtilizaAppSoporte, C.CodigoClienteLetras, C.SiMovilIdUsuario, C.SiMovilClave, C.Alicuota2deProducto, C.CertificadoMiPyme, C.Foto, C.IdSucursal, C.TipoDocCliente AS TipoDocSocio, C.NroDocCliente AS NroDocSocio, C.NombreCliente AS NombreSocio, C.NombreCliente AS Nombre
  FROM Clientes C;

-- The audit copies of the members under the names the member audit report reads.
CREATE VIEW AuditoriaSocios AS
  SELECT OperacionAuditoria, FechaAuditoria, UsuarioAuditoria, IdCliente, TipoDocCliente AS TipoDocSocio, NroDocCliente AS NroDocSocio, NombreCliente AS NombreSocio,
         Sexo, Direccion, IdLocalidad, Telefono, Celular, Handicap, CorreoElectronico AS Email, FechaNacimiento, FechaAlta, IdProfesion, DireccionTrabajo AS DireccionCobro,
         IdCobrador, IdCategoria, FechaBaja, idMotivoBaja, FechaUltimoAcceso, EsVisitante, Matricula, Foto, Observacion, CBU, NombreCuenta, IdCuentaBancariaClase, DebitoDirecto
  FROM AuditoriaClientes;

-- Shipped data: document types, tax categories, account classes, the document types of the fees and the parameters the code reads.
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('DNI', 'Documento Nacional de Identidad');
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('LE', 'Libreta de Enrolamiento');
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('LC', 'Libreta Cívica');
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('PAS', 'Pasaporte');
INSERT INTO CategoriasFiscales (IdCategoriaFiscal, NombreCategoriaFiscal) VALUES (1, 'Consumidor Final');
INSERT INTO CategoriasFiscales (IdCategoriaFiscal, NombreCategoriaFiscal) VALUES (2, 'Responsable Inscripto');
INSERT INTO CuentasBancariasClase (IdCuentaBancariaClase, NombreCuentaBancariaClase) VALUES (1, 'Cuenta Corriente');
INSERT INTO CuentasBancariasClase (IdCuentaBancariaClase, NombreCuentaBancariaClase) VALUES (2, 'Caja de Ahorro');
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, UtilizaImpuestos) VALUES ('CUOTA', 'Cuota', 0);
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, UtilizaImpuestos) VALUES ('RECIBO', 'Recibo', 0);
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, UtilizaImpuestos) VALUES ('FACT-CYO', 'Factura', 1);
INSERT INTO Calles (IdCalle, NombreCalle) VALUES (1, 'Sin calle');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'SOCIOS_PERIODO_RECIBOS', 'Período aaaamm de la próxima generación de cuotas', '202501');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'SOCIOS_VENCIMIENTO_RECIBOS', 'Día de vencimiento de las cuotas', '10');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'TIPODOCUMENTOSOCIO', 'Tipo de documento por defecto de los socios', 'DNI');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'TIPODOCUMENTOCLIENTE', 'Tipo de documento por defecto de los clientes', 'DNI');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CATEGORIAFISCALEMPRESA', 'Categoría fiscal de la empresa', '2');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'TAMAÑOMAXIMOIMAGENES', 'Tamaño máximo de las imágenes en KB', '500');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'TORNEOCUOTASPERMITIDAS', 'Cuotas adeudadas permitidas para inscribirse en un torneo', '2');

-- SiClub menu: one row per screen of Brivitia.SiClub.Win that is reached from the menu (the screens that another
-- screen opens have none), titled from the screens' captions and grouped under five top menus; all granted to the
-- role ADMIN of the shipped user admin. A click creates Archivo & "." & Pantalla from StartupPath\Archivo(.exe|.dll).
-- Tables: Funciones and RolesFunciones of database/Brivitia.sql.

INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('mnuSocios', 'Socios', 'Socios', 1, 0, 1, 1, NULL, 100, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.SociosABM', 'Socios', 'Socios', 1, 0, 1, 1, 'mnuSocios', 101, 'Brivitia.SiClub.Win', 'SociosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.VisitantesABM', 'Visitantes', 'Visitantes', 1, 0, 1, 1, 'mnuSocios', 102, 'Brivitia.SiClub.Win', 'VisitantesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.ImpresionCredencial', 'Impresión de Carnet', 'Impresión de Carnet', 1, 0, 1, 1, 'mnuSocios', 103, 'Brivitia.SiClub.Win', 'ImpresionCredencial');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.Ingreso', 'Control de Ingreso', 'Control de Ingreso', 1, 0, 1, 1, 'mnuSocios', 104, 'Brivitia.SiClub.Win', 'Ingreso');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.CategoriasSociosABM', 'Categorias de Socios', 'Categorias de Socios', 1, 0, 1, 1, 'mnuSocios', 105, 'Brivitia.SiClub.Win', 'CategoriasSociosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.ActividadesSociosABM', 'Actividades', 'Actividades', 1, 0, 1, 1, 'mnuSocios', 106, 'Brivitia.SiClub.Win', 'ActividadesSociosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.CategoriasActividadesDetalle', 'Categoría Actividad', 'Categoría Actividad', 1, 0, 1, 1, 'mnuSocios', 107, 'Brivitia.SiClub.Win', 'CategoriasActividadesDetalle');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.ProfesionesABM', 'Profesiones', 'Profesiones', 1, 0, 1, 1, 'mnuSocios', 108, 'Brivitia.SiClub.Win', 'ProfesionesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.MotivosBajasABM', 'Motivos de Baja', 'Motivos de Baja', 1, 0, 1, 1, 'mnuSocios', 109, 'Brivitia.SiClub.Win', 'MotivosBajasABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.SociosActualizarInfoFederacion', 'Actualizar Información de Socios desde Federación', 'Actualizar Información de Socios desde Federación', 1, 0, 1, 1, 'mnuSocios', 110, 'Brivitia.SiClub.Win', 'SociosActualizarInfoFederacion');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('mnuCanchas', 'Canchas', 'Canchas', 1, 0, 1, 1, NULL, 200, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.ABMCanchas', 'Canchas', 'Canchas', 1, 0, 1, 1, 'mnuCanchas', 201, 'Brivitia.SiClub.Win', 'ABMCanchas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.ABMTarifas', 'Tarifas de Canchas', 'Tarifas de Canchas', 1, 0, 1, 1, 'mnuCanchas', 202, 'Brivitia.SiClub.Win', 'ABMTarifas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.ABMTurnos', 'Turnos de Canchas', 'Turnos de Canchas', 1, 0, 1, 1, 'mnuCanchas', 203, 'Brivitia.SiClub.Win', 'ABMTurnos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('mnuGolf', 'Golf', 'Golf', 1, 0, 1, 1, NULL, 300, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.TiposTorneosABM', 'Tipos de Torneos', 'Tipos de Torneos', 1, 0, 1, 1, 'mnuGolf', 301, 'Brivitia.SiClub.Win', 'TiposTorneosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.CategoriasTorneosABM', 'Categorias de Torneos', 'Categorias de Torneos', 1, 0, 1, 1, 'mnuGolf', 302, 'Brivitia.SiClub.Win', 'CategoriasTorneosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.TarifasGolfABM', 'Tarifas Golf', 'Tarifas Golf', 1, 0, 1, 1, 'mnuGolf', 303, 'Brivitia.SiClub.Win', 'TarifasGolfABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.TorneosABM', 'Torneos', 'Torneos', 1, 0, 1, 1, 'mnuGolf', 304, 'Brivitia.SiClub.Win', 'TorneosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.AdministracionTorneos', 'Administración de Torneos', 'Administración de Torneos', 1, 0, 1, 1, 'mnuGolf', 305, 'Brivitia.SiClub.Win', 'AdministracionTorneos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('mnuCuotas', 'Cuotas', 'Cuotas', 1, 0, 1, 1, NULL, 400, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.SociosArmadoRecibos', 'Generación de Recibos', 'Generación de Recibos', 1, 0, 1, 1, 'mnuCuotas', 401, 'Brivitia.SiClub.Win', 'SociosArmadoRecibos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.SociosEmisionRecibos', 'Impresión de Cuotas', 'Impresión de Cuotas', 1, 0, 1, 1, 'mnuCuotas', 402, 'Brivitia.SiClub.Win', 'SociosEmisionRecibos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.SociosPagoRecibos', 'Pago de Cuotas', 'Pago de Cuotas', 1, 0, 1, 1, 'mnuCuotas', 403, 'Brivitia.SiClub.Win', 'SociosPagoRecibos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.GenerarLiquidacionDeCargos', 'Generación de Cuotas de Socios', 'Generación de Cuotas de Socios', 1, 0, 1, 1, 'mnuCuotas', 404, 'Brivitia.SiClub.Win', 'GenerarLiquidacionDeCargos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.SociosDebitosDirectos', 'Generar Débitos Directos', 'Generar Débitos Directos', 1, 0, 1, 1, 'mnuCuotas', 405, 'Brivitia.SiClub.Win', 'SociosDebitosDirectos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('mnuInformes', 'Informes', 'Informes', 1, 0, 1, 1, NULL, 500, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.InfPendienteDeSocios', 'Inf. Pendientes de Socios', 'Inf. Pendientes de Socios', 1, 0, 1, 1, 'mnuInformes', 501, 'Brivitia.SiClub.Win', 'InfPendienteDeSocios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.InfResumenRecibosEmitSocios', 'Inf. Resumen de Recibos Emitidos de Socios', 'Inf. Resumen de Recibos Emitidos de Socios', 1, 0, 1, 1, 'mnuInformes', 502, 'Brivitia.SiClub.Win', 'InfResumenRecibosEmitSocios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.InfAuditoriaSocios', 'Inf. Modificaciones de Socios', 'Inf. Modificaciones de Socios', 1, 0, 1, 1, 'mnuInformes', 503, 'Brivitia.SiClub.Win', 'InfAuditoriaSocios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.InfAuditoriaClientes', 'Inf. Auditoría de Clientes', 'Inf. Auditoría de Clientes', 1, 0, 1, 1, 'mnuInformes', 504, 'Brivitia.SiClub.Win', 'InfAuditoriaClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('SiClub.InfTRANSITORIO', 'Inf. Transitorio (en desarrollo)', 'Inf. Transitorio (en desarrollo)', 1, 0, 1, 1, 'mnuInformes', 505, 'Brivitia.SiClub.Win', 'InfTRANSITORIO');

INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'mnuSocios');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.SociosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.VisitantesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.ImpresionCredencial');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.Ingreso');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.CategoriasSociosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.ActividadesSociosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.CategoriasActividadesDetalle');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.ProfesionesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.MotivosBajasABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.SociosActualizarInfoFederacion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'mnuCanchas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.ABMCanchas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.ABMTarifas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.ABMTurnos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'mnuGolf');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.TiposTorneosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.CategoriasTorneosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.TarifasGolfABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.TorneosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.AdministracionTorneos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'mnuCuotas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.SociosArmadoRecibos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.SociosEmisionRecibos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.SociosPagoRecibos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.GenerarLiquidacionDeCargos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.SociosDebitosDirectos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'mnuInformes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.InfPendienteDeSocios');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.InfResumenRecibosEmitSocios');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.InfAuditoriaSocios');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.InfAuditoriaClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'SiClub.InfTRANSITORIO');

-- The town of the first branch: new members start with it (SociosDetalle) and the second address uses town 2000.
INSERT INTO Localidades (IdLocalidad, NombreLocalidad, IdProvincia) VALUES (2000, 'Rosario', 'SF');
UPDATE Sucursales SET IdLocalidad = 2000 WHERE IdSucursal = 1;

-- A first court, so that the booking grid (ABMTurnos, which selects the first court when it opens) has one to show.
INSERT INTO Canchas (idCancha, NombreCancha, capacidad, habilitada, idTipoCancha, horausoDesde, horausoHasta) VALUES (1, 'Cancha 1', 4, 1, 1, '08:00', '22:00');

-- A collector, which the member screen requires (no SiClub screen makes employees), on the bank whose direct-debit
-- file SociosDebitosDirectos writes (Banco Santa Fe, code 330); Empresa, Convenio and Servicio are the club's
-- agreement numbers with the bank, written in the file's header.
INSERT INTO Bancos (IdBanco, NombreBanco, Empresa, Convenio, Servicio) VALUES (330, 'Banco Santa Fe', 1, 1, 'CUOTAS');
INSERT INTO Empleados (IdEmpleado, NombreEmpleado, IdBanco) VALUES (1, 'Cobrador', 330);
-- A product that an activity fee is charged as, which an activity category requires (no SiClub screen makes products).
INSERT INTO Productos (IdProducto, NombreProducto, Alicuota) VALUES ('ACTIVIDAD', 'Cuota de actividad', 21);
