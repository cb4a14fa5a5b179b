-- BrasaVel (beverage distribution): the tables its screens, rules and data layer use (routes, their price
-- lists, customers and mobile copy; product families; customer discounts; sellers and carriers; the
-- deliveries' documents with their CAE), its menu rows granted to the ADMIN role, and the parameters it
-- reads. Run after database/Brivitia.sql.

CREATE TABLE Localidades (IdLocalidad int NOT NULL PRIMARY KEY, NombreLocalidad varchar(100) NOT NULL, IdProvincia varchar(10) NULL);
CREATE TABLE Calles (IdCalle int NOT NULL PRIMARY KEY, NombreCalle varchar(100) NOT NULL, IdLocalidad int NULL);
CREATE TABLE Bancos (IdBanco int NOT NULL PRIMARY KEY, NombreBanco varchar(100) NOT NULL);
CREATE TABLE Empleados (IdEmpleado int NOT NULL PRIMARY KEY, NombreEmpleado varchar(100) NOT NULL, IdBanco int NULL,
  TipoDocEmpleado varchar(10) NOT NULL, NroDocEmpleado bigint NOT NULL);
CREATE TABLE Transportistas (IdTransportista int NOT NULL PRIMARY KEY, NombreTransportista varchar(100) NOT NULL);
CREATE TABLE TiposDocumento (TipoDocumento varchar(10) NOT NULL PRIMARY KEY, NombreTipoDocumento varchar(50) NULL, EsAutoincremental bit NOT NULL DEFAULT 0);
CREATE TABLE CategoriasFiscales (IdCategoriaFiscal int NOT NULL PRIMARY KEY, NombreCategoriaFiscal varchar(50) NOT NULL, IvaDiscriminado bit NOT NULL DEFAULT 0);
CREATE TABLE ListasDePrecios (IdListaPrecios int NOT NULL PRIMARY KEY, NombreListaPrecios varchar(100) NOT NULL);
CREATE TABLE Marcas (IdMarca int NOT NULL PRIMARY KEY, NombreMarca varchar(100) NOT NULL);
CREATE TABLE Rubros (IdRubro int NOT NULL PRIMARY KEY, NombreRubro varchar(100) NOT NULL);
CREATE TABLE SubRubros (IdSubRubro int NOT NULL PRIMARY KEY, NombreSubRubro varchar(100) NOT NULL, IdRubro int NULL, IdMarca int NULL);
CREATE TABLE Familias (IdFamilia int NOT NULL PRIMARY KEY, NombreFamilia varchar(100) NOT NULL);
CREATE TABLE Productos (IdProducto varchar(20) NOT NULL PRIMARY KEY, NombreProducto varchar(200) NOT NULL, Alicuota decimal(10,2) NOT NULL DEFAULT 0,
  EsObservacion bit NOT NULL DEFAULT 0, IdSubRubro int NULL, IdFamilia int NULL);
CREATE TABLE ProductosSucursales (IdSucursal int NOT NULL, IdProducto varchar(20) NOT NULL, IdListaPrecios int NOT NULL, Precio decimal(18,2) NOT NULL,
  PRIMARY KEY (IdSucursal, IdProducto, IdListaPrecios));

CREATE TABLE Clientes (IdCliente bigint NOT NULL PRIMARY KEY, CodigoCliente bigint NOT NULL, NombreCliente varchar(100) NOT NULL,
  TipoDocCliente varchar(10) NULL, NroDocCliente bigint NULL, TipoDocVendedor varchar(10) NULL, NroDocVendedor bigint NULL, IdTransportista int NULL);
CREATE TABLE ClientesDescuentosSubRubros (IdCliente bigint NOT NULL, IdSubRubro int NOT NULL, DescuentoRecargo decimal(10,2) NOT NULL,
  PRIMARY KEY (IdCliente, IdSubRubro));

CREATE TABLE Rutas (IdRuta int NOT NULL PRIMARY KEY, NombreRuta varchar(100) NOT NULL, TipoDocVendedor varchar(10) NULL, NroDocVendedor bigint NULL,
  Habilitada bit NOT NULL, Usuario varchar(50) NULL, IdTransportista int NULL, PuedeModificarPrecio bit NOT NULL, PrecioConImpuestos bit NOT NULL);
CREATE TABLE RutasListasDePrecios (IdRuta int NOT NULL, IdListaPrecios int NOT NULL, PRIMARY KEY (IdRuta, IdListaPrecios));
CREATE TABLE RutasClientes (IdRuta int NOT NULL, IdCliente bigint NOT NULL, Dia int NOT NULL, Orden int NOT NULL, PRIMARY KEY (IdRuta, IdCliente, Dia));
CREATE TABLE MovilRutas (IdRuta int NOT NULL PRIMARY KEY, NombreRuta varchar(100) NOT NULL, Habilitada bit NOT NULL, Observacion varchar(250) NULL,
  TipoDocVendedor varchar(10) NULL, NroDocVendedor bigint NULL, IdTransportista int NULL, PuedeModificarPrecio bit NOT NULL, PrecioConImpuestos bit NOT NULL,
  Usuario varchar(50) NULL);

CREATE TABLE VentasFormasPago (IdFormasPago int NOT NULL PRIMARY KEY, NombreFormasPago varchar(50) NOT NULL, Tipo varchar(20) NOT NULL);
CREATE TABLE TiposMovimientos (IdTipoMovimiento varchar(10) NOT NULL PRIMARY KEY, NombreTipoMovimiento varchar(50) NOT NULL);
CREATE TABLE EstadosVenta (IdEstadoVenta int NOT NULL PRIMARY KEY, NombreEstadoVenta varchar(50) NOT NULL);
CREATE TABLE TiposComprobantes (IdTipoComprobante varchar(10) NOT NULL PRIMARY KEY, DescripcionAbrev varchar(30) NULL, UtilizaImpuestos bit NOT NULL DEFAULT 0,
  GrabaLibro bit NOT NULL DEFAULT 0, AfectaCaja bit NOT NULL DEFAULT 0);
CREATE TABLE VentasNumeros (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraFiscal varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, Numero bigint NOT NULL, Fecha datetime NULL);
CREATE TABLE Ventas (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL, CentroEmisor smallint NOT NULL,
  NumeroComprobante bigint NOT NULL, Fecha datetime NOT NULL, IdCliente bigint NOT NULL, ImporteTotal decimal(18,2) NOT NULL, ImporteIva decimal(18,2) NOT NULL DEFAULT 0,
  Periodo int NULL, Observacion varchar(500) NULL, Usuario varchar(50) NULL, Anulado bit NOT NULL DEFAULT 0, Impreso bit NOT NULL DEFAULT 0,
  IdEstadoComprobante varchar(10) NULL, TipoDocVendedor varchar(10) NULL, NroDocVendedor bigint NULL, IdFormasPago int NULL,
  CAE varchar(20) NULL, CAEVencimiento datetime NULL);
CREATE TABLE VentasProductos (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL, CentroEmisor smallint NOT NULL,
  NumeroComprobante bigint NOT NULL, Orden int NOT NULL, IdProducto varchar(20) NOT NULL, NombreProducto varchar(200) NULL, Cantidad decimal(18,2) NOT NULL,
  Precio decimal(18,2) NOT NULL, Alicuota decimal(10,2) NOT NULL);
CREATE TABLE VentasObservaciones (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL, CentroEmisor smallint NOT NULL,
  NumeroComprobante bigint NOT NULL, Linea int NOT NULL, Observacion varchar(500) NULL);
CREATE TABLE RepartosComprobantes (NumeroReparto int NOT NULL, IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL,
  CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL, CAE varchar(20) NULL, CAEVencimiento datetime NULL,
  IdTipoComprobanteAnula varchar(10) NULL, LetraAnula varchar(1) NULL, CentroEmisorAnula smallint NULL, NumeroComprobanteAnula bigint NULL);

-- What a new install starts with: the first branch's town, a document type, the fiscal categories, a price list,
-- a seller, a carrier and the sale states.
INSERT INTO Localidades (IdLocalidad, NombreLocalidad, IdProvincia) VALUES (2000, 'Rosario', 'SF');
UPDATE Sucursales SET IdLocalidad = 2000 WHERE IdSucursal = 1;
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('DNI', 'Documento Nacional de Identidad');
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('CUIT', 'Clave Única de Identificación Tributaria');
INSERT INTO CategoriasFiscales (IdCategoriaFiscal, NombreCategoriaFiscal, IvaDiscriminado) VALUES (1, 'Responsable Inscripto', 1);
INSERT INTO CategoriasFiscales (IdCategoriaFiscal, NombreCategoriaFiscal, IvaDiscriminado) VALUES (2, 'Consumidor Final', 0);
INSERT INTO ListasDePrecios (IdListaPrecios, NombreListaPrecios) VALUES (1, 'General');
INSERT INTO Empleados (IdEmpleado, NombreEmpleado, TipoDocEmpleado, NroDocEmpleado) VALUES (1, 'Vendedor', 'DNI', 1);
INSERT INTO Transportistas (IdTransportista, NombreTransportista) VALUES (1, 'Reparto propio');
INSERT INTO VentasFormasPago (IdFormasPago, NombreFormasPago, Tipo) VALUES (1, 'Contado', 'VENTAS');
INSERT INTO VentasFormasPago (IdFormasPago, NombreFormasPago, Tipo) VALUES (3, 'Cuenta Corriente', 'VENTAS');
INSERT INTO TiposMovimientos (IdTipoMovimiento, NombreTipoMovimiento) VALUES ('COB', 'Cobranza');
INSERT INTO TiposMovimientos (IdTipoMovimiento, NombreTipoMovimiento) VALUES ('DEV', 'Devolución');
INSERT INTO EstadosVenta (IdEstadoVenta, NombreEstadoVenta) VALUES (1, 'Entregado');
INSERT INTO EstadosVenta (IdEstadoVenta, NombreEstadoVenta) VALUES (2, 'Rechazado');
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, UtilizaImpuestos, GrabaLibro, AfectaCaja) VALUES ('FACT', 'Factura', 1, 1, 1);

-- Parameters: the company's fiscal category, and where the tax authority's services (stubs/Afip on this machine)
-- and the company's CUIT are.
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CATEGORIAFISCALEMPRESA', 'Categoría fiscal de la empresa', '1');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'URLWSAA', 'Servicio de autenticación de AFIP (WSAA)', 'http://127.0.0.1:8095/ws/services/LoginCms');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'URLWSFE', 'Servicio de factura electrónica de AFIP (WSFEv1)', 'http://127.0.0.1:8095/wsfev1/service.asmx');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CUITEMPRESA', 'CUIT de la empresa', '20123456789');

-- The logistics and mobile app parameters (ParametrosAplicacion updates them), with the values their readers default to.
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'RUTAARCHIVOSPALM', 'Destino de los archivos para móviles', 'Desktop');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'ORGANIZARENTREGASFORMADEPAGO', 'Forma de pago de Organizar Entregas', '3');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CONSOLIDADOCARGAORDENIDPRODUCTO', 'Consolidado de carga ordenado por producto', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'EXPORTARPRECIOSCONIVA', 'Exportar precios con IVA', 'True');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'ORGANIZARENTREGAFILTRAFECHAENVIO', 'Organizar Entregas filtra por fecha de envío', 'True');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'LOGISTICAFORMATOEXPORTACIONDEFAULT', 'Formato de exportación', 'FacilCarga');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'PREVENTAV2IMPORTADESCUENTOS', 'Preventa importa descuentos', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'PREVENTAV2RESPETALISTAPRECIOSCLIENTE', 'Preventa respeta la lista de precios del cliente', 'True');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'INCLUIRESCAMBIABLEESBONIFICABLE', 'Incluir Es Cambiable / Es Bonificable', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'REGISTRACIONPAGOSTIPOMOVIMIENTO', 'Tipo de movimiento de Registración de Pagos', '');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CORREOMOVIL1', 'Correo 1 de la aplicación móvil', '');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CORREOMOVIL2', 'Correo 2 de la aplicación móvil', '');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CORREOMOVIL3', 'Correo 3 de la aplicación móvil', '');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'BUSQUEDACLIENTES', 'Búsqueda de clientes en el móvil', 'ModoTopPersonalizado');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'ORDENARPRODUCTOS', 'Orden de los productos en el móvil', 'Descripcion');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'SOLICITACIERREPEDIDOS', 'El móvil solicita cierre de pedidos', 'True');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'USARFECHAEXPORTACION', 'El móvil usa la fecha de exportación', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'OCULTARVENTANASPORMAIL', 'El móvil oculta las ventanas de correo', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'ENVIAMAILCLIENTE', 'El móvil envía correo al cliente', 'True');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'ENVIAMAILEMPRESA', 'El móvil envía correo a la empresa', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'OCULTARRESUMENPROMEDIO', 'El móvil oculta el resumen de promedios', 'False');

-- Menu rows (Archivo = the screens' assembly, Pantalla = the class), granted to ADMIN.
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('mnuLogistica', 'Logística', 'Logística', 1, 0, 1, 1, NULL, 100, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('BrasaVel.Interfase', 'Interfase con PDA', 'Exportar/Importar archivos para PDA', 1, 0, 1, 1, 'mnuLogistica', 101, 'Brivitia.BrasaVel.Win', 'Interfase');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('BrasaVel.RutasABM', 'Rutas', 'Rutas', 1, 0, 1, 1, 'mnuLogistica', 102, 'Brivitia.BrasaVel.Win', 'RutasABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('BrasaVel.SolicitarCAE', 'Solicitar CAE', 'Solicitar CAE de repartos', 1, 0, 1, 1, 'mnuLogistica', 103, 'Brivitia.BrasaVel.Win', 'SolicitarCAE');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('mnuAdministracion', 'Administración', 'Administración', 1, 0, 1, 1, NULL, 200, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('BrasaVel.FamiliasABM', 'Familias', 'Familias de productos', 1, 0, 1, 1, 'mnuAdministracion', 201, 'Brivitia.BrasaVel.Win', 'FamiliasABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('mnuConfiguracion', 'Configuración', 'Configuración', 1, 0, 1, 1, NULL, 300, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('BrasaVel.ParametrosAplicacion', 'Parámetros Adicionales', 'Parámetros de logística y de la aplicación móvil', 1, 0, 1, 1, 'mnuConfiguracion', 301, 'Brivitia.BrasaVel.Win', 'ParametrosAplicacion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'mnuLogistica');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'BrasaVel.Interfase');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'BrasaVel.RutasABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'BrasaVel.SolicitarCAE');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'mnuAdministracion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'BrasaVel.FamiliasABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'mnuConfiguracion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'BrasaVel.ParametrosAplicacion');
