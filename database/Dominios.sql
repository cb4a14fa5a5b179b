-- Dominios (municipal debt collection): the tables and columns that the SQL of parts Brivitia.Dominios.SqlServer, Brivitia.Dominios.Reglas and
-- Brivitia.Dominios.Win uses, in SQL Server's dialect. Run after database/Brivitia.sql. Debtors: vehicles (Datos with
-- their periods in Pagos), tax accounts (Cuentas with Deudas or DeudasGenericas), real estate
-- (Inmobiliario with InmobiliarioDeuda) and traffic fines (Multas); each with its gestiones, alerts
-- and payment plans. The shared Localidades and TiposDocumento tables are made here as in the other
-- verticals' scripts.

CREATE TABLE Localidades (IdLocalidad int NOT NULL PRIMARY KEY, NombreLocalidad varchar(100) NOT NULL, IdProvincia varchar(10) NULL);
CREATE TABLE TiposDocumento (TipoDocumento varchar(10) NOT NULL PRIMARY KEY, NombreTipoDocumento varchar(50) NULL, EsAutoincremental bit NOT NULL DEFAULT 0);

CREATE TABLE Acuerdos (
  IdMotivoQuiebre int NULL, IdMunicipio int NULL, IdPromesaDePago bigint NULL, IdTipoImpuesto int NULL,
  IdUsuario varchar(200) NULL, idDato bigint NULL, CantidadCuotas int NULL, CantidadPeriodos int NULL,
  Cuenta bigint NULL, Estado varchar(200) NULL, FechaCreacion datetime NULL, FormaVencimiento varchar(200) NULL,
  ImporteTotal decimal(18,2) NULL, PrimerVencimiento datetime NULL, TipoPromesa varchar(200) NULL
);
CREATE TABLE AcuerdosDetalle (
  IdAcuerdo bigint NULL, IdAlerta bigint NULL, IdMunicipio int NULL, IdPromesaDePago bigint NULL, IdTipoImpuesto int NULL,
  IdUsuario varchar(200) NULL, Cuenta bigint NULL, FechaCuota datetime NULL, FechaPago datetime NULL,
  FechaVencimientoCuota datetime NULL, Importe decimal(18,2) NULL, NumeroAcuerdoExterno int NULL, NumeroCuota int NULL,
  Periodo varchar(20) NULL
);
CREATE TABLE AcuerdosMultas (
  IdMotivoQuiebre int NULL, IdMulta int NULL, IdPromesaDePago bigint NULL, IdUsuario varchar(200) NULL,
  CantidadCuotas int NULL, CantidadPeriodos int NULL, Estado varchar(200) NULL, FechaCreacion datetime NULL,
  FormaVencimiento varchar(200) NULL, ImporteTotal decimal(18,2) NULL, PrimerVencimiento datetime NULL,
  TipoPromesa varchar(200) NULL
);
CREATE TABLE AcuerdosMultasDetalle (
  IdAcuerdo bigint NULL, IdAlerta bigint NULL, IdMulta int NULL, IdPromesaDePago bigint NULL, IdUsuario varchar(200) NULL,
  Fecha datetime NULL, FechaCuota datetime NULL, FechaPago datetime NULL, Importe decimal(18,2) NULL, NroExterno int NULL,
  Numero int NULL, NumeroAcuerdoExterno int NULL, NumeroCuota int NULL, Periodo varchar(20) NULL
);
CREATE TABLE Alertas (
  IdAlerta bigint NULL, IdDato bigint NULL, IdTipoNotificacion int NULL, Desactivar bit NULL,
  FechaAlerta datetime NULL, MotivoAlerta varchar(250) NULL, PrioridadAlta bit NULL
);
CREATE TABLE AlertasCuentas (
  IdAlerta bigint NULL, IdMunicipio int NULL, IdTipoImpuesto int NULL, IdTipoNotificacion int NULL,
  Cuenta bigint NULL, Desactivar bit NULL, FechaAlerta datetime NULL, MotivoAlerta varchar(250) NULL,
  PrioridadAlta bit NULL
);
CREATE TABLE AlertasInmobiliario (
  IdAlerta bigint NULL, IdMunicipio int NULL, IdTipoImpuesto int NULL, IdTipoNotificacion int NULL,
  Desactivar bit NULL, FechaAlerta datetime NULL, MotivoAlerta varchar(250) NULL, Partida bigint NULL,
  PrioridadAlta bit NULL
);
CREATE TABLE AlertasMultas (
  IdAlerta bigint NULL, IdMulta int NULL, IdTipoNotificacion int NULL, Desactivar bit NULL,
  FechaAlerta datetime NULL, MotivoAlerta varchar(250) NULL, PrioridadAlta bit NULL
);
CREATE TABLE Cartas (
  IdCarta int NULL, IdEstadoCambiar int NULL, DiasDefault int NULL, EsHTML bit NULL, Firma varchar(max) NULL,
  MiraAnoEnCurso bit NULL, NombreCarta varchar(200) NULL, ProximaCarta int NULL, Texto varchar(max) NULL,
  Texto2 varchar(max) NULL, Texto2RTF varchar(max) NULL, TextoRTF varchar(max) NULL, Tipo varchar(200) NULL,
  Codigo varchar(200) NULL, EsLiquidacionParcial bit NULL, EnvioSIAPMails bit NULL, ConMetodosPago bit NULL,
  EnlazaAIdCarta int NULL, EsTasa bit NULL
);
CREATE TABLE CartasTiposImpuestosMunicipios (
  IdCarta int NULL, IdMunicipio int NULL, IdTipoImpuesto int NULL, DiasDefault int NULL,
  Encabezado varchar(max) NULL, EsHTML bit NULL, Firma varchar(max) NULL, LabelDeudor varchar(200) NULL,
  LabelDomicilioDeudor varchar(200) NULL, LabelLocalidadDeudor varchar(200) NULL,
  LabelNomCatastral varchar(200) NULL, LocalidadCuenta varchar(200) NULL, LugaresCobro varchar(max) NULL,
  MiraAnoEnCurso bit NULL, MuestraLogoMunicipio bit NULL, MuestraLogoSIAP bit NULL, NombreCarta varchar(200) NULL,
  NumeroCuenta varchar(200) NULL, PiePagina varchar(max) NULL, ProximaCarta int NULL, Recuadro varchar(max) NULL,
  Texto varchar(max) NULL, Texto2 varchar(max) NULL, Texto2RTF varchar(max) NULL, TextoRTF varchar(max) NULL,
  TipoCuentaDescripcion varchar(200) NULL, UbicacionCuenta varchar(200) NULL
);
CREATE TABLE Coparticipacion (
  IdMunicipio int NULL, BaseFacturacion decimal(18,2) NULL, Factura varchar(200) NULL, FechaFactura datetime NULL,
  IVA decimal(18,2) NULL, ImporteIVA decimal(18,2) NULL, ImporteTotal decimal(18,2) NULL,
  MontoFacturacion decimal(18,2) NULL, NetoFacturacion decimal(18,2) NULL, Periodo varchar(20) NULL,
  PorcentajeFacturacion decimal(18,2) NULL, PromedioFacturacion decimal(18,2) NULL, TotalAbonado decimal(18,2) NULL,
  Usuario varchar(200) NULL
);
CREATE TABLE CoparticipacionRubros (
  IdMunicipio int NULL, IdRubro int NULL, CantidadBoletas int NULL, Coparticipacion int NULL,
  Periodo varchar(20) NULL
);
CREATE TABLE Cuentas (
  IdMunicipio int NULL, IdTipoImpuesto int NULL, Bis varchar(200) NULL, Bis2 varchar(200) NULL, CP int NULL,
  CP2 int NULL, Calle varchar(200) NULL, Calle2 varchar(200) NULL, CorreoElectronico varchar(200) NULL,
  Cuenta bigint NULL, Doc varchar(200) NULL, Doc2 varchar(200) NULL, Dp varchar(200) NULL, Dp2 varchar(200) NULL,
  FEntrega datetime NULL, FVigencia datetime NULL, Fila varchar(200) NULL, Localidad varchar(200) NULL,
  Localidad2 varchar(200) NULL, Mnbl varchar(200) NULL, Mnbl2 varchar(200) NULL, NomCatastral varchar(200) NULL,
  Nombre varchar(200) NULL, Nro int NULL, Nro2 int NULL, NroDoc bigint NULL, NroDoc2 bigint NULL,
  Numero varchar(200) NULL, NumeroAcuerdoExterno int NULL, Observacion1 varchar(max) NULL,
  Observacion2 varchar(max) NULL, ObservacionTelefono varchar(max) NULL, ObservacionTelefono2 varchar(max) NULL,
  Piso varchar(200) NULL, Piso2 varchar(200) NULL, Seccion varchar(200) NULL, Telefono varchar(200) NULL,
  Telefono2 varchar(200) NULL, Tipo varchar(200) NULL, TipoSepultura varchar(200) NULL,
  TipoTelefono varchar(200) NULL, TipoTelefono2 varchar(200) NULL, Titular2 varchar(200) NULL, Vigente bit NULL,
  FechaUltimaModificacion datetime NULL, Importa bit NULL
);
CREATE TABLE Datos (
  IdDAto bigint NULL, IdEstadoRegistro int NULL, IdLocalidad int NULL, IdLocalidad2 int NULL,
  IdTipoVehiculo int NULL, AnioVehiculo int NULL, ChasisVehiculo varchar(200) NULL, Documento varchar(200) NULL,
  Documento2 varchar(200) NULL, Domicilio varchar(200) NULL, Domicilio2 varchar(200) NULL,
  FechaUltimaModificacion datetime NULL, MarcaVehiculo varchar(200) NULL, MotorVehiculo varchar(200) NULL,
  Observacion1 varchar(max) NULL, Observacion2 varchar(max) NULL, ObservacionTelefonoTenedor varchar(max) NULL,
  ObservacionTelefonoTenedor2 varchar(max) NULL, PatenteVehiculo varchar(200) NULL, Telefono varchar(200) NULL,
  Telefono2 varchar(200) NULL, Telefono2Tenedor varchar(200) NULL, TipoDocumento varchar(200) NULL,
  TipoDocumento2 varchar(200) NULL, TipoTelefonoTenedor varchar(200) NULL, TipoTelefonoTenedor2 varchar(200) NULL,
  Titular varchar(200) NULL, Titular2 varchar(200) NULL, correoElectronicoTenedor varchar(200) NULL,
  TotalDeuda decimal(18,2) NULL
);
CREATE TABLE Deudas (
  IdMunicipio int NULL, IdTipoImpuesto int NULL, Actualizacion1 datetime NULL, Actualizacion10 datetime NULL,
  Actualizacion11 datetime NULL, Actualizacion12 datetime NULL, Actualizacion2 datetime NULL,
  Actualizacion3 datetime NULL, Actualizacion4 datetime NULL, Actualizacion5 datetime NULL,
  Actualizacion6 datetime NULL, Actualizacion7 datetime NULL, Actualizacion8 datetime NULL,
  Actualizacion9 datetime NULL, Cuenta bigint NULL, DarDeBaja bit NULL, FechaActualizadoAl datetime NULL,
  FechaCarta1 datetime NULL, FechaCarta2 datetime NULL, FechaCarta3 datetime NULL, FechaCobro datetime NULL,
  FechaLiquidacion datetime NULL, FechaPago datetime NULL, FechaUltimaModificacion datetime NULL,
  Importe1 decimal(18,2) NULL, Importe10 decimal(18,2) NULL, Importe11 decimal(18,2) NULL,
  Importe12 decimal(18,2) NULL, Importe2 decimal(18,2) NULL, Importe3 decimal(18,2) NULL,
  Importe4 decimal(18,2) NULL, Importe5 decimal(18,2) NULL, Importe6 decimal(18,2) NULL, Importe7 decimal(18,2) NULL,
  Importe8 decimal(18,2) NULL, Importe9 decimal(18,2) NULL, ImporteAproximado decimal(18,2) NULL,
  ImporteCobrado decimal(18,2) NULL, Periodo varchar(20) NULL, Importa bit NULL
);
CREATE TABLE DeudasGenericas (
  IdDeuda bigint NULL, IdMunicipio int NULL, IdTipoImpuesto int NULL, Cuenta bigint NULL, DarDeBaja bit NULL,
  FechaActualizadoAl datetime NULL, FechaCarta1 datetime NULL, FechaCarta2 datetime NULL, FechaCarta3 datetime NULL,
  FechaCobro datetime NULL, FechaLiquidacion datetime NULL, FechaPago datetime NULL,
  FechaUltimaModificacion datetime NULL, FechaVencimiento datetime NULL, Importe decimal(18,2) NULL,
  ImporteActual decimal(18,2) NULL, ImporteAproximado decimal(18,2) NULL, ImporteCobrado decimal(18,2) NULL,
  Observaciones varchar(max) NULL, Periodo varchar(20) NULL, Importa bit NULL
);
CREATE TABLE EstadosRegistros (
  IdEstadoRegistro int NULL, DescripcionEstadoRegistro varchar(200) NULL
);
CREATE TABLE Gestiones (
  IdCarta int NULL, IdDato bigint NULL, IdGestion bigint NULL, IdTipoNotificacion int NULL,
  DescripcionGestion varchar(500) NULL, FechaRealizado datetime NULL, FechaUltimaModificacion datetime NULL,
  ImporteReclamado decimal(18,2) NULL, Usuario varchar(200) NULL
);
CREATE TABLE GestionesCuentas (
  IdGestion bigint NULL, IdMunicipio int NULL, IdTipoImpuesto int NULL, IdTipoNotificacion int NULL,
  Cuenta bigint NULL, DescripcionGestion varchar(500) NULL, FechaRealizado datetime NULL,
  FechaUltimaModificacion datetime NULL, Usuario varchar(200) NULL
);
CREATE TABLE GestionesInmobiliario (
  IdGestion bigint NULL, IdMunicipio int NULL, IdTipoImpuesto int NULL, IdTipoNotificacion int NULL,
  DescripcionGestion varchar(500) NULL, FechaRealizado datetime NULL, FechaUltimaModificacion datetime NULL,
  Partida bigint NULL, Usuario varchar(200) NULL
);
CREATE TABLE GestionesMultas (
  IdGestion bigint NULL, IdMulta int NULL, IdTipoNotificacion int NULL, DescripcionGestion varchar(500) NULL,
  FechaRealizado datetime NULL, FechaUltimaModificacion datetime NULL, Usuario varchar(200) NULL
);
CREATE TABLE Inmobiliario (
  IdMunicipio int NULL, IdTipoImpuesto int NULL, CUIT varchar(200) NULL, CantidadCuotasMorosas int NULL,
  CodigoPostal varchar(200) NULL, Comuna varchar(200) NULL, Contribuyente varchar(200) NULL,
  CorreoElectronico varchar(200) NULL, Desde varchar(200) NULL, Deuda decimal(18,2) NULL,
  DomicilioPostal varchar(200) NULL, FechaUltimaModificacion datetime NULL, Hasta varchar(200) NULL,
  Localidad varchar(200) NULL, Observacion1 varchar(max) NULL, Observacion2 varchar(max) NULL,
  ObservacionTelefono varchar(max) NULL, ObservacionTelefono2 varchar(max) NULL, Partida bigint NULL,
  Provincia varchar(200) NULL, Telefono varchar(200) NULL, Telefono2 varchar(200) NULL,
  TipoTelefono varchar(200) NULL, TipoTelefono2 varchar(200) NULL, Ubicacion varchar(200) NULL,
  Zona varchar(200) NULL
);
CREATE TABLE InmobiliarioDeuda (
  IdMunicipio int NULL, IdTipoImpuesto int NULL, DarDeBaja bit NULL, Deuda decimal(18,2) NULL,
  FechaActualizadoAl datetime NULL, FechaCarta1 datetime NULL, FechaCarta2 datetime NULL, FechaCarta3 datetime NULL,
  FechaCobro datetime NULL, FechaLiquidacion datetime NULL, FechaPago datetime NULL,
  FechaUltimaModificacion datetime NULL, Importa bit NULL, ImporteAproximado decimal(18,2) NULL,
  ImporteCobrado decimal(18,2) NULL, Partida bigint NULL, Periodo varchar(20) NULL
);
CREATE TABLE MotivosQuiebres (
  IdMotivoQuiebre int NULL, DiasAlerta int NULL, NombreMotivoQuiebre varchar(200) NULL
);
CREATE TABLE Multas (
  IdMulta int NULL, IdOrigen varchar(20) NULL, IdEstadoPromesa int NULL, Articulo1 varchar(200) NULL,
  Articulo2 varchar(200) NULL, Articulo3 varchar(200) NULL, Articulo4 varchar(200) NULL, Articulo5 varchar(200) NULL,
  Articulo6 varchar(200) NULL, Bis varchar(200) NULL, Calle varchar(200) NULL, CalleNro int NULL,
  CodArt1 varchar(200) NULL, CodArt2 varchar(200) NULL, CodArt3 varchar(200) NULL, CodArt4 varchar(200) NULL,
  CodArt5 varchar(200) NULL, CodArt6 varchar(200) NULL, Contado decimal(18,2) NULL,
  CorreoElectronico varchar(200) NULL, Cuotas2 decimal(18,2) NULL, Cuotas3 decimal(18,2) NULL,
  Cuotas4 decimal(18,2) NULL, Cuotas5 decimal(18,2) NULL, Cuotas6 decimal(18,2) NULL, Dominio varchar(200) NULL,
  Dpto varchar(200) NULL, EsConstancia bit NULL, FechaEmision datetime NULL, FechaHasta datetime NULL,
  FechaPago datetime NULL, FechaRecepcion datetime NULL, ImporteMulta decimal(18,2) NULL,
  Infractor varchar(200) NULL, Localidad varchar(200) NULL, Monoblock varchar(200) NULL, NroDocInfractor bigint NULL,
  NroSecuestro int NULL, NumeroActa int NULL, NumeroAcuerdoExterno int NULL, Observaciones varchar(max) NULL,
  Operativo varchar(200) NULL, Pago bit NULL, Piso varchar(200) NULL, Rebeldia int NULL,
  RetuvoLicencia varchar(200) NULL, Secuestro varchar(200) NULL, Telefono varchar(200) NULL,
  Telefono2 varchar(200) NULL, TipoDocInfractor varchar(200) NULL, TipoTelefono varchar(200) NULL,
  TipoTelefono2 varchar(200) NULL, Torre varchar(200) NULL, FechaUltimaModificacion datetime NULL, Importa bit NULL,
  Cuota int NULL
);
CREATE TABLE MultasOrigenes (
  IdOrigen varchar(20) NULL, DescripcionOrigen varchar(200) NULL
);
CREATE TABLE Municipios (
  IdLocalidad int NULL, IdMunicipio int NULL, CuitMunicipio bigint NULL, FechaInicioContrato datetime NULL,
  FechaVencimientoContrato datetime NULL, HabilitadoParaCuentas bit NULL, HabilitadoParaFacturacion bit NULL,
  Logo varbinary(max) NULL, MailContacto varchar(200) NULL, NombreContacto varchar(200) NULL,
  NombreIntendente varchar(200) NULL, PorcentajeFacturacion decimal(18,2) NULL,
  PromedioFacturacion decimal(18,2) NULL, Prorroga int NULL, TelefonoContacto varchar(200) NULL
);
CREATE TABLE Pagos (
  IdDato bigint NULL, IdLocalidad int NULL, IdLocalidad2 int NULL, IdPago bigint NULL, DarDeBaja bit NULL,
  Documento varchar(200) NULL, FechaActualizadoAl datetime NULL, FechaCarta1 datetime NULL,
  FechaCarta2 datetime NULL, FechaCarta3 datetime NULL, FechaCartaLiqParcial datetime NULL, FechaCobro datetime NULL,
  FechaLiquidacion datetime NULL, FechaPago datetime NULL, FechaUltimaModificacion datetime NULL,
  FechaVencimiento datetime NULL, ImporteAproximado decimal(18,2) NULL, ImporteCobrado decimal(18,2) NULL,
  Periodo varchar(20) NULL
);
CREATE TABLE PagosHistorico (
  IdDato bigint NULL, IdLocalidad int NULL, IdLocalidad2 int NULL, IdPago bigint NULL, DarDeBaja bit NULL,
  Documento varchar(200) NULL, FechaActualizadoAl datetime NULL, FechaCarta1 datetime NULL,
  FechaCarta2 datetime NULL, FechaCarta3 datetime NULL, FechaCartaLiqParcial datetime NULL, FechaCobro datetime NULL,
  FechaLiquidacion datetime NULL, FechaPago datetime NULL, FechaUltimaModificacion datetime NULL,
  FechaVencimiento datetime NULL, ImporteAproximado decimal(18,2) NULL, ImporteCobrado decimal(18,2) NULL,
  Periodo varchar(20) NULL
);
CREATE TABLE ParametrosImagenes (
  IdParametroImagen varchar(200) NULL, Imagen varbinary(max) NULL
);
CREATE TABLE Plantillas (
  IdPlantilla int NULL, IdProveedor int NULL, FilaInicial int NULL, NombrePlantilla varchar(200) NULL,
  Sistema varchar(200) NULL
);
CREATE TABLE PromesasDePagos (
  IdDato bigint NULL, IdMotivoQuiebre int NULL, IdPromesaDePago bigint NULL, IdUsuario varchar(200) NULL,
  CantidadCuotas int NULL, CantidadPeriodos int NULL, Estado varchar(200) NULL, FechaCreacion datetime NULL,
  FormaVencimiento varchar(200) NULL, ImporteTotal decimal(18,2) NULL, PatenteVehiculo varchar(200) NULL,
  PrimerVencimiento datetime NULL, TipoPromesa varchar(200) NULL
);
CREATE TABLE PromesasDePagosDetalles (
  IdAlerta bigint NULL, IdPromesaDePago bigint NULL, IdUsuario varchar(200) NULL, FechaCuota datetime NULL,
  FechaPago datetime NULL, Importe decimal(18,2) NULL, NumeroCuota int NULL, Periodo varchar(20) NULL
);
CREATE TABLE Proveedores (
  IdProveedor int NULL, CodigoProveedor varchar(200) NULL, NombreProveedor varchar(200) NULL
);
CREATE TABLE Rubros (
  IdRubro int NULL, NombreRubro varchar(200) NULL
);
CREATE TABLE TiposImpuestos (
  IdTipoImpuesto int NULL, CartaGenerica bit NULL, EsGenerico bit NULL, NombreTipoImpuesto varchar(200) NULL
);
CREATE TABLE TiposNotificaciones (
  IdTipoNotificacion int NULL, NombreTipoNotificacion varchar(200) NULL, Tipo varchar(200) NULL
);
CREATE TABLE TiposVehiculos (
  IdTipoVehiculo int NULL, NombreTipoVehiculo varchar(200) NULL
);

-- Reference data the screens and rules start from: a town with its municipality, the tax types
-- (type 1, cemetery, imports TXT accounts, debts and payment reports; 2 real estate; 3 tasa from Excel; the
-- generic ones), notification types (1 letter, 2 call, 10 and 11 the payment plans), break reasons,
-- vehicle types and states, fine origins, document types and the parameters the code reads.
INSERT INTO Localidades (IdLocalidad, NombreLocalidad, IdProvincia) VALUES (1, 'Rosario', 'SF');
INSERT INTO Municipios (IdMunicipio, IdLocalidad, CuitMunicipio, NombreIntendente, NombreContacto, MailContacto, TelefonoContacto, HabilitadoParaCuentas, HabilitadoParaFacturacion, FechaInicioContrato, FechaVencimientoContrato, Prorroga, PorcentajeFacturacion, PromedioFacturacion)
VALUES (1, 1, 30999999991, 'Intendente', 'Contacto', 'municipio@example.org', '341-4000000', 1, 1, '20200101', '20301231', 0, 10, 0);
INSERT INTO TiposImpuestos (IdTipoImpuesto, NombreTipoImpuesto, EsGenerico, CartaGenerica) VALUES (1, 'CEMENTERIO', 0, 0);
INSERT INTO TiposImpuestos (IdTipoImpuesto, NombreTipoImpuesto, EsGenerico, CartaGenerica) VALUES (2, 'INMOBILIARIO', 0, 0);
INSERT INTO TiposImpuestos (IdTipoImpuesto, NombreTipoImpuesto, EsGenerico, CartaGenerica) VALUES (3, 'TASA', 0, 0);
INSERT INTO TiposImpuestos (IdTipoImpuesto, NombreTipoImpuesto, EsGenerico, CartaGenerica) VALUES (4, 'GENERICO', 1, 0);
INSERT INTO TiposImpuestos (IdTipoImpuesto, NombreTipoImpuesto, EsGenerico, CartaGenerica) VALUES (5, 'CARTA GENERICA', 0, 1);
INSERT INTO TiposNotificaciones (IdTipoNotificacion, NombreTipoNotificacion, Tipo) VALUES (1, 'CARTA', 'D');
INSERT INTO TiposNotificaciones (IdTipoNotificacion, NombreTipoNotificacion, Tipo) VALUES (2, 'LLAMADA', 'D');
INSERT INTO TiposNotificaciones (IdTipoNotificacion, NombreTipoNotificacion, Tipo) VALUES (9, 'ACUERDOS DE MULTAS', 'D');
INSERT INTO TiposNotificaciones (IdTipoNotificacion, NombreTipoNotificacion, Tipo) VALUES (10, 'PLAN DE PAGO', 'D');
INSERT INTO TiposNotificaciones (IdTipoNotificacion, NombreTipoNotificacion, Tipo) VALUES (11, 'PROMESA DE PAGO', 'D');
INSERT INTO TiposNotificaciones (IdTipoNotificacion, NombreTipoNotificacion, Tipo) VALUES (12, 'RECIBO SIN ACUERDO', 'D');
INSERT INTO MotivosQuiebres (IdMotivoQuiebre, NombreMotivoQuiebre, DiasAlerta) VALUES (1, 'SIN FONDOS', 5);
INSERT INTO MotivosQuiebres (IdMotivoQuiebre, NombreMotivoQuiebre, DiasAlerta) VALUES (100, 'FALTA DE PAGO', 3);
INSERT INTO TiposVehiculos (IdTipoVehiculo, NombreTipoVehiculo) VALUES (1, 'AUTOMOVIL');
INSERT INTO TiposVehiculos (IdTipoVehiculo, NombreTipoVehiculo) VALUES (2, 'MOTOCICLETA');
INSERT INTO EstadosRegistros (IdEstadoRegistro, DescripcionEstadoRegistro) VALUES (1, 'ACTIVO');
INSERT INTO EstadosRegistros (IdEstadoRegistro, DescripcionEstadoRegistro) VALUES (2, 'BAJA');
INSERT INTO MultasOrigenes (IdOrigen, DescripcionOrigen) VALUES ('01', 'TRANSITO MUNICIPAL');
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('DNI', 'Documento Nacional de Identidad');
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('CUIT', 'Clave Unica de Identificacion Tributaria');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CANTIDADDIASPARAALERTACAIDAPROMESADEPAGO', 'Dias tras el vencimiento de una cuota para la alerta', '5');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CANTIDADDIASPARAALERTARECLAMARPAGOPROMESACAIDA', 'Dias para volver a llamar tras quebrar una promesa', '3');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'DIASALERTMOTIVOQUIEBRECP', 'Dias de la alerta de un quiebre con motivo', '5');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'DIASALERTAPOSTVENCIMIENTOCP', 'Dias de la alerta tras el vencimiento', '5');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'MAILREQUIEREAUTH', 'El correo pide usuario', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'MAILREQUIERESSL', 'El correo va cifrado', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'TAMANIOMAXIMOIMAGENES', 'Tamanio maximo de una imagen (KB)', '1024');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'DIASAVISOPROXIMACARTA', 'Dias hasta la proxima carta', '30');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'IMPORTARCANTIDADANOSELIMINAR', 'Anios de periodos que se borran al importar', '5');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'PROMESAPAGOPORCCALCULOPORMONTO', 'Porcentaje del calculo por monto de una promesa', '10');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'FOTOGUARDADOANCHO', 'Ancho del logo guardado', '800');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'FOTOGUARDADOALTO', 'Alto del logo guardado', '600');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'PORCENTAJECALIDADFOTO', 'Calidad del logo guardado', '70');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'URLTELEPROM', 'Llamada por click (stand-in local de stubs/Teleprom)', 'http://127.0.0.1:8089/llamar?numero=');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'SERVIDORSMTP', 'Servidor de correo saliente (el servidor de correo local de .ci/mail.sh)', '127.0.0.1');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'PUERTOSMTP', 'Puerto del servidor de correo saliente', '25');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'USUARIOSMTP', 'Usuario del correo saliente', '');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CLAVESMTP', 'Clave del correo saliente', '');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CORREOREMITENTE', 'Remitente de los correos a los titulares', 'cobranzas@example.org');

-- Letters: the vehicle letters (DOMINIOS), the fines' letters 21 to 23 and the rebellion sentence
-- 10 (MULTAS), the accounts' letters 50 to 52 (CEMENTERIO), 705 (TASA) and 2000 (GENERICA).
INSERT INTO Cartas (IdCarta, Codigo, NombreCarta, DiasDefault, ProximaCarta, Texto, Firma, MiraAnoEnCurso, EsHTML, Tipo, EsLiquidacionParcial, EnvioSIAPMails, ConMetodosPago) VALUES (1, 'CARTA 1', 'Carta 1', 30, 2, 'Le recordamos que adeuda los periodos detallados.', 'Administracion', 0, 0, 'DOMINIOS', 0, 0, 1);
INSERT INTO Cartas (IdCarta, Codigo, NombreCarta, DiasDefault, ProximaCarta, Texto, Firma, MiraAnoEnCurso, EsHTML, Tipo, EsLiquidacionParcial, EnvioSIAPMails, ConMetodosPago) VALUES (2, 'CARTA 2', 'Carta 2', 30, 3, 'Segundo aviso de deuda.', 'Administracion', 0, 0, 'DOMINIOS', 0, 0, 1);
INSERT INTO Cartas (IdCarta, Codigo, NombreCarta, DiasDefault, ProximaCarta, Texto, Firma, MiraAnoEnCurso, EsHTML, Tipo, EsLiquidacionParcial, EnvioSIAPMails, ConMetodosPago) VALUES (3, 'CARTA 3', 'Carta 3', 0, NULL, 'Ultimo aviso de deuda.', 'Administracion', 0, 0, 'DOMINIOS', 0, 0, 1);
INSERT INTO Cartas (IdCarta, Codigo, NombreCarta, DiasDefault, ProximaCarta, Texto, Firma, MiraAnoEnCurso, EsHTML, Tipo, EsLiquidacionParcial, EnvioSIAPMails, ConMetodosPago) VALUES (10, 'REBELDIA', 'Sentencia de rebeldia', 30, NULL, 'Sentencia de rebeldia.', 'Juzgado de Faltas', 0, 0, 'MULTAS', 0, 0, 0);
INSERT INTO Cartas (IdCarta, Codigo, NombreCarta, DiasDefault, ProximaCarta, Texto, Firma, MiraAnoEnCurso, EsHTML, Tipo, EsLiquidacionParcial, EnvioSIAPMails, ConMetodosPago) VALUES (21, 'MULTA 1', 'Carta 1 multa', 30, 22, 'Registra una multa impaga.', 'Juzgado de Faltas', 0, 0, 'MULTAS', 0, 0, 0);
INSERT INTO Cartas (IdCarta, Codigo, NombreCarta, DiasDefault, ProximaCarta, Texto, Firma, MiraAnoEnCurso, EsHTML, Tipo, EsLiquidacionParcial, EnvioSIAPMails, ConMetodosPago) VALUES (22, 'MULTA 1 C', 'Carta 1 multa constancia', 30, 23, 'Constancia de multa impaga.', 'Juzgado de Faltas', 0, 0, 'MULTAS', 0, 0, 0);
INSERT INTO Cartas (IdCarta, Codigo, NombreCarta, DiasDefault, ProximaCarta, Texto, Firma, MiraAnoEnCurso, EsHTML, Tipo, EsLiquidacionParcial, EnvioSIAPMails, ConMetodosPago) VALUES (23, 'MULTA LIQ', 'Liquidacion parcial multa', 0, NULL, 'Liquidacion de la multa.', 'Juzgado de Faltas', 0, 0, 'MULTAS', 1, 0, 0);
INSERT INTO Cartas (IdCarta, Codigo, NombreCarta, DiasDefault, ProximaCarta, Texto, Firma, MiraAnoEnCurso, EsHTML, Tipo, EsLiquidacionParcial, EnvioSIAPMails, ConMetodosPago, IdEstadoCambiar) VALUES (50, 'CEM 1', 'Carta 1 cementerio', 30, 51, 'Adeuda la tasa de cementerio.', 'Administracion', 0, 0, 'CEMENTERIO', 0, 0, 0, 7);
INSERT INTO Cartas (IdCarta, Codigo, NombreCarta, DiasDefault, ProximaCarta, Texto, Firma, MiraAnoEnCurso, EsHTML, Tipo, EsLiquidacionParcial, EnvioSIAPMails, ConMetodosPago, IdEstadoCambiar) VALUES (51, 'CEM 2', 'Carta 2 cementerio', 30, 52, 'Segundo aviso de la tasa de cementerio.', 'Administracion', 0, 0, 'CEMENTERIO', 0, 0, 0, 7);
INSERT INTO Cartas (IdCarta, Codigo, NombreCarta, DiasDefault, ProximaCarta, Texto, Firma, MiraAnoEnCurso, EsHTML, Tipo, EsLiquidacionParcial, EnvioSIAPMails, ConMetodosPago, IdEstadoCambiar, Texto2RTF) VALUES (52, 'CEM 3', 'Carta 3 cementerio', 0, NULL, 'Ultimo aviso de la tasa de cementerio.', 'Administracion', 0, 0, 'CEMENTERIO', 0, 0, 0, 7, 'Puede abonar en las bocas de pago habilitadas.');
INSERT INTO Cartas (IdCarta, Codigo, NombreCarta, DiasDefault, ProximaCarta, Texto, Firma, MiraAnoEnCurso, EsHTML, Tipo, EsLiquidacionParcial, EnvioSIAPMails, ConMetodosPago, Texto2RTF) VALUES (705, 'TASA 1', 'Carta tasa', 30, NULL, 'Adeuda la tasa.', 'Administracion', 0, 0, 'TASA', 0, 0, 0, 'Puede abonar en las bocas de pago habilitadas.');
INSERT INTO Cartas (IdCarta, Codigo, NombreCarta, DiasDefault, ProximaCarta, Texto, Firma, MiraAnoEnCurso, EsHTML, Tipo, EsLiquidacionParcial, EnvioSIAPMails, ConMetodosPago, Texto2RTF) VALUES (2000, 'GENERICA', 'Carta generica', 30, NULL, 'Adeuda los periodos detallados.', 'Administracion', 0, 0, 'GENERICA', 0, 0, 0, 'Puede abonar en las bocas de pago habilitadas.');

-- The menu of the Dominios program: one row per screen that no other screen opens, grouped as their captions
-- suggest, each granted to the ADMIN role. Tables: Funciones and RolesFunciones of database/Brivitia.sql.
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('mnuVehiculos', 'Vehiculos', 'Vehiculos', 1, 0, 1, 1, NULL, 100, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.DominiosBuscar', 'Buscar dominios', 'Buscar dominios', 1, 0, 1, 1, 'mnuVehiculos', 101, 'Brivitia.Dominios.Win', 'DominiosBuscar');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.DatosABM', 'Datos', 'Datos', 1, 0, 1, 1, 'mnuVehiculos', 102, 'Brivitia.Dominios.Win', 'DatosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.PromesasDePagosABM', 'Promesas de Pagos', 'Promesas de Pagos', 1, 0, 1, 1, 'mnuVehiculos', 103, 'Brivitia.Dominios.Win', 'PromesasDePagosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.Cartas', 'Envio de Cartas', 'Envio de Cartas', 1, 0, 1, 1, 'mnuVehiculos', 104, 'Brivitia.Dominios.Win', 'Cartas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.ImportarMunicipio', 'Importar Municipio', 'Importar Municipio', 1, 0, 1, 1, 'mnuVehiculos', 105, 'Brivitia.Dominios.Win', 'ImportarMunicipio');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.ValidarPadron', 'Validar Padrón', 'Validar Padrón', 1, 0, 1, 1, 'mnuVehiculos', 106, 'Brivitia.Dominios.Win', 'ValidarPadron');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.AlertasInforme', 'Informe de Alertas', 'Informe de Alertas', 1, 0, 1, 1, 'mnuVehiculos', 107, 'Brivitia.Dominios.Win', 'AlertasInforme');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.InformeDeudaVehiculos', 'Informe de Deuda de Vehiculos', 'Informe de Deuda de Vehiculos', 1, 0, 1, 1, 'mnuVehiculos', 108, 'Brivitia.Dominios.Win', 'InformeDeudaVehiculos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.InformeEstadoVehiculos', 'Informe de Deuda por Estado de Vehiculos', 'Informe de Deuda por Estado de Vehiculos', 1, 0, 1, 1, 'mnuVehiculos', 109, 'Brivitia.Dominios.Win', 'InformeEstadoVehiculos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.InformeIntimados', 'Informe de Intimados / No Intimados', 'Informe de Intimados / No Intimados', 1, 0, 1, 1, 'mnuVehiculos', 110, 'Brivitia.Dominios.Win', 'InformeIntimados');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.InformeLiquidaciones', 'Informe de Liquidaciones Comprometidas', 'Informe de Liquidaciones Comprometidas', 1, 0, 1, 1, 'mnuVehiculos', 111, 'Brivitia.Dominios.Win', 'InformeLiquidaciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.InformePorCartaEnviada', 'Informe de Deuda por Carta Enviada', 'Informe de Deuda por Carta Enviada', 1, 0, 1, 1, 'mnuVehiculos', 112, 'Brivitia.Dominios.Win', 'InformePorCartaEnviada');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.InformePorTipoVehiculos', 'Informe de Deuda por Tipo de Vehiculos', 'Informe de Deuda por Tipo de Vehiculos', 1, 0, 1, 1, 'mnuVehiculos', 113, 'Brivitia.Dominios.Win', 'InformePorTipoVehiculos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.InfPromesasDePagos', 'Informe de Promesas De Pagos', 'Informe de Promesas De Pagos', 1, 0, 1, 1, 'mnuVehiculos', 114, 'Brivitia.Dominios.Win', 'InfPromesasDePagos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.InfPromesasDePagosPeriodos', 'Informe de Promesas De Pagos Activas por Periodos', 'Informe de Promesas De Pagos Activas por Periodos', 1, 0, 1, 1, 'mnuVehiculos', 115, 'Brivitia.Dominios.Win', 'InfPromesasDePagosPeriodos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('mnuCuentas', 'Cuentas', 'Cuentas', 1, 0, 1, 1, NULL, 200, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.ImportarArchivos', 'Importar Archivos', 'Importar Archivos', 1, 0, 1, 1, 'mnuCuentas', 201, 'Brivitia.Dominios.Win', 'ImportarArchivos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.ConsultarArchivos', 'Consultar Archivos', 'Consultar Archivos', 1, 0, 1, 1, 'mnuCuentas', 202, 'Brivitia.Dominios.Win', 'ConsultarArchivos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.CartasCuentas', 'Emitir Cartas de Cuentas', 'Emitir Cartas de Cuentas', 1, 0, 1, 1, 'mnuCuentas', 203, 'Brivitia.Dominios.Win', 'CartasCuentas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.ExportacionArchivos', 'Exportación de Archivos', 'Exportación de Archivos', 1, 0, 1, 1, 'mnuCuentas', 204, 'Brivitia.Dominios.Win', 'ExportacionArchivos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('mnuMultas', 'Multas', 'Multas', 1, 0, 1, 1, NULL, 300, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.GestionMultas', 'Gestionar Multas', 'Gestionar Multas', 1, 0, 1, 1, 'mnuMultas', 301, 'Brivitia.Dominios.Win', 'GestionMultas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.ConsultarPadronMultas', 'Consultar Padrón Multas', 'Consultar Padrón Multas', 1, 0, 1, 1, 'mnuMultas', 302, 'Brivitia.Dominios.Win', 'ConsultarPadronMultas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.CartasMultas', 'Emitir Cartas de Multas', 'Emitir Cartas de Multas', 1, 0, 1, 1, 'mnuMultas', 303, 'Brivitia.Dominios.Win', 'CartasMultas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.RecepcionPagoMultas', 'Recepción Informe de Multas', 'Recepción Informe de Multas', 1, 0, 1, 1, 'mnuMultas', 304, 'Brivitia.Dominios.Win', 'RecepcionPagoMultas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.ExportacionArchivosMultas', 'Exportación de Archivos de Multas', 'Exportación de Archivos de Multas', 1, 0, 1, 1, 'mnuMultas', 305, 'Brivitia.Dominios.Win', 'ExportacionArchivosMultas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('mnuAdministracion', 'Administración', 'Administración', 1, 0, 1, 1, NULL, 400, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.MunicipiosABM', 'Municipios', 'Municipios', 1, 0, 1, 1, 'mnuAdministracion', 401, 'Brivitia.Dominios.Win', 'MunicipiosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.InfFaltantesCoparticipacion', 'Informe de faltantes de carga de Coparticipación', 'Informe de faltantes de carga de Coparticipación', 1, 0, 1, 1, 'mnuAdministracion', 402, 'Brivitia.Dominios.Win', 'InfFaltantesCoparticipacion');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.SeguimientoDeRecupero', 'Seguimiento de Recupero', 'Seguimiento de Recupero', 1, 0, 1, 1, 'mnuAdministracion', 403, 'Brivitia.Dominios.Win', 'SeguimientoDeRecupero');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.InformeRecaudacionYGestiones', 'Informe de Recaudación y Gestiones', 'Informe de Recaudación y Gestiones', 1, 0, 1, 1, 'mnuAdministracion', 404, 'Brivitia.Dominios.Win', 'InformeRecaudacionYGestiones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.InformeResumenGestiones', 'Informe Resumen de Gestiones', 'Informe Resumen de Gestiones', 1, 0, 1, 1, 'mnuAdministracion', 405, 'Brivitia.Dominios.Win', 'InformeResumenGestiones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Dominios.MotivosQuiebresABM', 'Motivos de Quiebres de Promesas de Pagos', 'Motivos de Quiebres de Promesas de Pagos', 1, 0, 1, 1, 'mnuAdministracion', 406, 'Brivitia.Dominios.Win', 'MotivosQuiebresABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'mnuVehiculos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.DominiosBuscar');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.DatosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.PromesasDePagosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.Cartas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.ImportarMunicipio');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.ValidarPadron');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.AlertasInforme');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.InformeDeudaVehiculos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.InformeEstadoVehiculos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.InformeIntimados');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.InformeLiquidaciones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.InformePorCartaEnviada');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.InformePorTipoVehiculos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.InfPromesasDePagos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.InfPromesasDePagosPeriodos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'mnuCuentas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.ImportarArchivos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.ConsultarArchivos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.CartasCuentas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.ExportacionArchivos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'mnuMultas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.GestionMultas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.ConsultarPadronMultas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.CartasMultas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.RecepcionPagoMultas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.ExportacionArchivosMultas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'mnuAdministracion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.MunicipiosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.InfFaltantesCoparticipacion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.SeguimientoDeRecupero');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.InformeRecaudacionYGestiones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.InformeResumenGestiones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Dominios.MotivosQuiebresABM');
