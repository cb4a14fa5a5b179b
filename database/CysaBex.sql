-- CysaBex (marina): the tables and columns its data layer (Brivitia.CysaBex.SqlServer) and rules (Brivitia.CysaBex.Reglas) use, in SQL Server's dialect.
-- Created after database/Brivitia.sql (users, branches, menu rows, parameters).

CREATE TABLE Clientes (IdCliente bigint NULL, CodigoCliente bigint NULL, NombreCliente varchar(200) NULL, IdCategoria int NULL, NombreCategoria varchar(200) NULL, IdTipoPersona varchar(200) NULL, AccionesAdquiridas int NULL, SaldoAcciones int NULL, CamasAsignadas int NULL, FechaFirmaMandato datetime NULL, ApellidoMaterno varchar(200) NULL, IdCategoriaFiscal bigint NULL, NombreCategoriaFiscal varchar(200) NULL, IdTipoSociedad bigint NULL, NombreTipoSociedad varchar(200) NULL, NombreDeFantasia varchar(200) NULL, Direccion varchar(200) NULL, IdLocalidad bigint NULL, Telefono varchar(200) NULL, Celular varchar(200) NULL, CorreoElectronico varchar(200) NULL, FechaNacimiento datetime NULL, TipoDocCliente varchar(200) NULL, NroDocCliente bigint NULL, CUIT bigint NULL, IdEstadoCivil bigint NULL, NombreEstadoCivil varchar(200) NULL, IdNacionalidad bigint NULL, NombreNacionalidad varchar(200) NULL, IdClienteConyuge bigint NULL, CodigoClienteConyuge bigint NULL, NombreClienteConyuge varchar(200) NULL, IdTipoTimonel bigint NULL, NombreTipoTimonel varchar(200) NULL, NumeroCarnetTimonel varchar(200) NULL, FechaEstatuto datetime NULL, FechaActaDistribucionCargos datetime NULL, FechaPoder datetime NULL, FechaContratoSocial datetime NULL, FechaDesignacionGerente datetime NULL, Foto varbinary(max) NULL, Observacion varchar(200) NULL, Notificacion varchar(200) NULL, FechaAlta datetime NULL, Estado varchar(200) NULL, Activo bit NOT NULL DEFAULT 0, ClaveWeb varchar(200) NULL, CBU varchar(200) NULL, IdBanco bigint NULL, NombreBanco varchar(200) NULL, IdCuentaBancariaClase bigint NULL, NombreCuentaBancariaClase varchar(200) NULL, NumeroCuentaBancaria varchar(200) NULL, IdCobrador int NULL, IngresosBrutos varchar(200) NULL, IdCondicionIngresosBrutos smallint NULL, IdCondicionGanancias smallint NULL, InscriptoIBStaFe bit NOT NULL DEFAULT 0, LocalIB bit NOT NULL DEFAULT 0, ConvMultilateralIB bit NOT NULL DEFAULT 0, IdTarjeta int NULL, NroTarjeta bigint NULL, IdTipoComprobante varchar(200) NULL, RecibeNotificaciones bit NOT NULL DEFAULT 0, SiMovilIdUsuario varchar(200) NULL, SiMovilClave varchar(200) NULL, PublicarEnWeb bit NOT NULL DEFAULT 0, IdVendedor bigint NULL, NombreVendedor varchar(200) NULL, IdListaPrecios int NULL, IdZonaGeografica bigint NULL, NombreZonaGeografica varchar(200) NULL, LimiteDeCredito decimal(18,4) NULL, DescuentoRecargoPorc decimal(18,4) NULL, IdClienteCtaCte bigint NULL, CuitCtaBancaria bigint NULL, FechaVtoCarnet datetime NULL, IdentificacionCred varchar(200) NULL, NivelAutorizacion smallint NULL, IdCuentaContable bigint NULL, EsClienteGenerico bit NOT NULL DEFAULT 0, FechaVtoCredencial datetime NULL, RazonSocial varchar(200) NULL, Calle varchar(200) NULL, NumeroCalle bigint NULL, Barrio varchar(200) NULL, Localidad varchar(200) NULL, CodigoPostal bigint NULL, NroNavegacionCliente bigint NULL, DescuentoRecargoPorc2 decimal(18,2) NULL, IdEstadoCliente int NULL, IdTipoDeExension smallint NULL, AnioExension int NULL, NroCertExension varchar(200) NULL, NroCertPropio varchar(200) NULL, CorreoAdministrativo varchar(200) NULL, IdConyuge bigint NULL, ActualizadorAptoParaInstalar bit NOT NULL DEFAULT 0, Alicuota2deProducto varchar(50) NULL, Altura int NULL, Altura2 int NULL, CertificadoMiPyme bit NOT NULL DEFAULT 0, CodigoClienteLetras varchar(50) NULL, Direccion2 varchar(200) NULL, EsExentoPercIVARes53292023 bit NOT NULL DEFAULT 0, HabilitarVisita bit NOT NULL DEFAULT 0, IdCalle int NULL, IdCalle2 int NULL, IdDadoAltaPor int NULL, IdEstado int NULL, IdLocalidad2 int NULL, IdTipoCliente int NULL, RepartoIndependiente bit NOT NULL DEFAULT 0, SaldoLimiteDeCredito decimal(18,2) NULL, Sexo varchar(10) NULL, UtilizaAppSoporte bit NOT NULL DEFAULT 0, ValorizacionCliente decimal(18,4) NULL, ValorizacionCoeficienteDeuda decimal(18,4) NULL, ValorizacionCoeficienteFacturacion decimal(18,4) NULL, ValorizacionDeuda decimal(18,4) NULL, ValorizacionEstrellas int NULL, ValorizacionFacturacion decimal(18,4) NULL, ValorizacionFacturacionMensual decimal(18,4) NULL, ValorizacionImporteAdeudado decimal(18,4) NULL, ValorizacionProyecto decimal(18,4) NULL, ValorizacionProyectoObservacion varchar(500) NULL, VerEnConsultas bit NOT NULL DEFAULT 0);
CREATE TABLE AuditoriaClientes (OperacionAuditoria varchar(20) NOT NULL, FechaAuditoria datetime NOT NULL, UsuarioAuditoria varchar(50) NULL, IdCliente bigint NULL, CodigoCliente bigint NULL, NombreCliente varchar(200) NULL, IdCategoria int NULL, NombreCategoria varchar(200) NULL, IdTipoPersona varchar(200) NULL, AccionesAdquiridas int NULL, SaldoAcciones int NULL, CamasAsignadas int NULL, FechaFirmaMandato datetime NULL, ApellidoMaterno varchar(200) NULL, IdCategoriaFiscal bigint NULL, NombreCategoriaFiscal varchar(200) NULL, IdTipoSociedad bigint NULL, NombreTipoSociedad varchar(200) NULL, NombreDeFantasia varchar(200) NULL, Direccion varchar(200) NULL, IdLocalidad bigint NULL, Telefono varchar(200) NULL, Celular varchar(200) NULL, CorreoElectronico varchar(200) NULL, FechaNacimiento datetime NULL, TipoDocCliente varchar(200) NULL, NroDocCliente bigint NULL, CUIT bigint NULL, IdEstadoCivil bigint NULL, NombreEstadoCivil varchar(200) NULL, IdNacionalidad bigint NULL, NombreNacionalidad varchar(200) NULL, IdClienteConyuge bigint NULL, CodigoClienteConyuge bigint NULL, NombreClienteConyuge varchar(200) NULL, IdTipoTimonel bigint NULL, NombreTipoTimonel varchar(200) NULL, NumeroCarnetTimonel varchar(200) NULL, FechaEstatuto datetime NULL, FechaActaDistribucionCargos datetime NULL, FechaPoder datetime NULL, FechaContratoSocial datetime NULL, FechaDesignacionGerente datetime NULL, Foto varbinary(max) NULL, Observacion varchar(200) NULL, Notificacion varchar(200) NULL, FechaAlta datetime NULL, Estado varchar(200) NULL, Activo bit NOT NULL DEFAULT 0, ClaveWeb varchar(200) NULL, CBU varchar(200) NULL, IdBanco bigint NULL, NombreBanco varchar(200) NULL, IdCuentaBancariaClase bigint NULL, NombreCuentaBancariaClase varchar(200) NULL, NumeroCuentaBancaria varchar(200) NULL, IdCobrador int NULL, IngresosBrutos varchar(200) NULL, IdCondicionIngresosBrutos smallint NULL, IdCondicionGanancias smallint NULL, InscriptoIBStaFe bit NOT NULL DEFAULT 0, LocalIB bit NOT NULL DEFAULT 0, ConvMultilateralIB bit NOT NULL DEFAULT 0, IdTarjeta int NULL, NroTarjeta bigint NULL, IdTipoComprobante varchar(200) NULL, RecibeNotificaciones bit NOT NULL DEFAULT 0, SiMovilIdUsuario varchar(200) NULL, SiMovilClave varchar(200) NULL, PublicarEnWeb bit NOT NULL DEFAULT 0, IdVendedor bigint NULL, NombreVendedor varchar(200) NULL, IdListaPrecios int NULL, IdZonaGeografica bigint NULL, NombreZonaGeografica varchar(200) NULL, LimiteDeCredito decimal(18,4) NULL, DescuentoRecargoPorc decimal(18,4) NULL, IdClienteCtaCte bigint NULL, CuitCtaBancaria bigint NULL, FechaVtoCarnet datetime NULL, IdentificacionCred varchar(200) NULL, NivelAutorizacion smallint NULL, IdCuentaContable bigint NULL, EsClienteGenerico bit NOT NULL DEFAULT 0, FechaVtoCredencial datetime NULL, RazonSocial varchar(200) NULL, Calle varchar(200) NULL, NumeroCalle bigint NULL, Barrio varchar(200) NULL, Localidad varchar(200) NULL, CodigoPostal bigint NULL, NroNavegacionCliente bigint NULL, DescuentoRecargoPorc2 decimal(18,2) NULL, IdEstadoCliente int NULL, IdTipoDeExension smallint NULL, AnioExension int NULL, NroCertExension varchar(200) NULL, NroCertPropio varchar(200) NULL, CorreoAdministrativo varchar(200) NULL, IdConyuge bigint NULL, ActualizadorAptoParaInstalar bit NOT NULL DEFAULT 0, Alicuota2deProducto varchar(50) NULL, Altura int NULL, Altura2 int NULL, CertificadoMiPyme bit NOT NULL DEFAULT 0, CodigoClienteLetras varchar(50) NULL, Direccion2 varchar(200) NULL, EsExentoPercIVARes53292023 bit NOT NULL DEFAULT 0, HabilitarVisita bit NOT NULL DEFAULT 0, IdCalle int NULL, IdCalle2 int NULL, IdDadoAltaPor int NULL, IdEstado int NULL, IdLocalidad2 int NULL, IdTipoCliente int NULL, RepartoIndependiente bit NOT NULL DEFAULT 0, SaldoLimiteDeCredito decimal(18,2) NULL, Sexo varchar(10) NULL, UtilizaAppSoporte bit NOT NULL DEFAULT 0, ValorizacionCliente decimal(18,4) NULL, ValorizacionCoeficienteDeuda decimal(18,4) NULL, ValorizacionCoeficienteFacturacion decimal(18,4) NULL, ValorizacionDeuda decimal(18,4) NULL, ValorizacionEstrellas int NULL, ValorizacionFacturacion decimal(18,4) NULL, ValorizacionFacturacionMensual decimal(18,4) NULL, ValorizacionImporteAdeudado decimal(18,4) NULL, ValorizacionProyecto decimal(18,4) NULL, ValorizacionProyectoObservacion varchar(500) NULL, VerEnConsultas bit NOT NULL DEFAULT 0);
CREATE TABLE Embarcaciones (IdEmbarcacion bigint NULL, CodigoEmbarcacion bigint NULL, NombreEmbarcacion varchar(200) NULL, IdCategoriaEmbarcacion int NULL, NombreCategoriaEmbarcacion varchar(200) NULL, Matricula varchar(200) NULL, IdMarcaEmbarcacion bigint NULL, NombreMarcaEmbarcacion varchar(200) NULL, IdModeloEmbarcacion bigint NULL, NombreModeloEmbarcacion varchar(200) NULL, Color varchar(200) NULL, Eslora decimal(18,4) NULL, Manga decimal(18,4) NULL, Puntal decimal(18,4) NULL, ImporteAdicionalEslora decimal(18,4) NULL, ImporteAdicionalAlturaTotal decimal(18,4) NULL, NumeroSerieCasco varchar(200) NULL, Anio int NULL, KilosEnSeco int NULL, Observacion varchar(200) NULL, FechaAlta datetime NULL, Activo bit NOT NULL DEFAULT 0, IdTimonel int NULL, EnMantenimiento bit NOT NULL DEFAULT 0, UtilizaCamaDeCortesia bit NOT NULL DEFAULT 0, Estado varchar(200) NULL, Situacion varchar(200) NULL, IdCama bigint NULL, CodigoCama bigint NULL, PorcDescAlquiler decimal(18,4) NULL, PeriodoDesdeDescAlquiler int NULL, PeriodoHastaDescAlquiler int NULL, FechaRecepcion datetime NULL, FechaRetiro datetime NULL, AlturaTotal decimal(18,4) NULL, PorcDescExpensas decimal(18,4) NULL, PeriodoDesdeDescExpensas int NULL, PeriodoHastaDescExpensas int NULL, ImporteAlquiler decimal(18,4) NULL, PeriodoDesdeImpAlquiler int NULL, PeriodoHastaImpAlquiler int NULL, PorcDescExtra decimal(18,4) NULL, PeriodoDesdeDescExtra int NULL, PeriodoHastaDescExtra int NULL, FechaVtoMatricTramite datetime NULL, DatosSeguro varchar(200) NULL, FechaVtoElemSeguridad datetime NULL, BotadoRestringidoPrefectura bit NOT NULL DEFAULT 0, FechaVtoPoliza datetime NULL, ImporteAsegurado decimal(18,4) NULL, ValorTotalEnDolares decimal(18,4) NULL, IdMonedaImporteAsegurado int NULL, PeriodoContrato bit NOT NULL DEFAULT 0, PeriodoContratoDesde datetime NULL, PeriodoContratoHasta datetime NULL, TieneObservacionesTurno bit NOT NULL DEFAULT 0, ObservacionesTurno varchar(200) NULL, BloqueaTurno bit NOT NULL DEFAULT 0, CotizacionSeguroCasco decimal(18,4) NULL, CotizacionSeguroMotor decimal(18,4) NULL, CotizacionSeguroOtros decimal(18,4) NULL, CotizacionSeguroTotal decimal(18,4) NULL, IdMonedaCotizacionSeguro int NULL);
CREATE TABLE AuditoriaEmbarcaciones (OperacionAuditoria varchar(20) NOT NULL, FechaAuditoria datetime NOT NULL, UsuarioAuditoria varchar(50) NULL, IdEmbarcacion bigint NULL, CodigoEmbarcacion bigint NULL, NombreEmbarcacion varchar(200) NULL, IdCategoriaEmbarcacion int NULL, NombreCategoriaEmbarcacion varchar(200) NULL, Matricula varchar(200) NULL, IdMarcaEmbarcacion bigint NULL, NombreMarcaEmbarcacion varchar(200) NULL, IdModeloEmbarcacion bigint NULL, NombreModeloEmbarcacion varchar(200) NULL, Color varchar(200) NULL, Eslora decimal(18,4) NULL, Manga decimal(18,4) NULL, Puntal decimal(18,4) NULL, ImporteAdicionalEslora decimal(18,4) NULL, ImporteAdicionalAlturaTotal decimal(18,4) NULL, NumeroSerieCasco varchar(200) NULL, Anio int NULL, KilosEnSeco int NULL, Observacion varchar(200) NULL, FechaAlta datetime NULL, Activo bit NOT NULL DEFAULT 0, IdTimonel int NULL, EnMantenimiento bit NOT NULL DEFAULT 0, UtilizaCamaDeCortesia bit NOT NULL DEFAULT 0, Estado varchar(200) NULL, Situacion varchar(200) NULL, IdCama bigint NULL, CodigoCama bigint NULL, PorcDescAlquiler decimal(18,4) NULL, PeriodoDesdeDescAlquiler int NULL, PeriodoHastaDescAlquiler int NULL, FechaRecepcion datetime NULL, FechaRetiro datetime NULL, AlturaTotal decimal(18,4) NULL, PorcDescExpensas decimal(18,4) NULL, PeriodoDesdeDescExpensas int NULL, PeriodoHastaDescExpensas int NULL, ImporteAlquiler decimal(18,4) NULL, PeriodoDesdeImpAlquiler int NULL, PeriodoHastaImpAlquiler int NULL, PorcDescExtra decimal(18,4) NULL, PeriodoDesdeDescExtra int NULL, PeriodoHastaDescExtra int NULL, FechaVtoMatricTramite datetime NULL, DatosSeguro varchar(200) NULL, FechaVtoElemSeguridad datetime NULL, BotadoRestringidoPrefectura bit NOT NULL DEFAULT 0, FechaVtoPoliza datetime NULL, ImporteAsegurado decimal(18,4) NULL, ValorTotalEnDolares decimal(18,4) NULL, IdMonedaImporteAsegurado int NULL, PeriodoContrato bit NOT NULL DEFAULT 0, PeriodoContratoDesde datetime NULL, PeriodoContratoHasta datetime NULL, TieneObservacionesTurno bit NOT NULL DEFAULT 0, ObservacionesTurno varchar(200) NULL, BloqueaTurno bit NOT NULL DEFAULT 0, CotizacionSeguroCasco decimal(18,4) NULL, CotizacionSeguroMotor decimal(18,4) NULL, CotizacionSeguroOtros decimal(18,4) NULL, CotizacionSeguroTotal decimal(18,4) NULL, IdMonedaCotizacionSeguro int NULL);
CREATE TABLE EmbarcacionesMotores (IdEmbarcacion bigint NULL, IdMotor bigint NULL, IdMarcaMotor bigint NULL, IdModeloMotor int NULL, NombreMarcaMotor varchar(200) NULL, NombreModeloMotor varchar(200) NULL, PotenciaMotor int NULL, NumeroSerieMotor varchar(200) NULL, Principal bit NOT NULL DEFAULT 0, IdTipoMotor bigint NULL, IdTipoCombustible int NULL, Anio int NULL, HorasActual varchar(200) NULL, PosicionMotor varchar(200) NULL);
CREATE TABLE EmbarcacionesFotos (IdEmbarcacion bigint NULL, IdFoto int NULL, Foto varbinary(max) NULL);
CREATE TABLE EmbarcacionesClientes (IdEmbarcacion bigint NULL, IdCliente bigint NULL, Tipo varchar(200) NULL, ResponsableCargos bit NOT NULL DEFAULT 0, Activo bit NOT NULL DEFAULT 0, Observacion varchar(200) NULL, Banderin varchar(200) NULL);
CREATE TABLE AuditoriaEmbarcacionesClientes (OperacionAuditoria varchar(20) NOT NULL, FechaAuditoria datetime NOT NULL, UsuarioAuditoria varchar(50) NULL, IdEmbarcacion bigint NULL, IdCliente bigint NULL, Tipo varchar(200) NULL, ResponsableCargos bit NOT NULL DEFAULT 0, Activo bit NOT NULL DEFAULT 0, Observacion varchar(200) NULL, Banderin varchar(200) NULL);
CREATE TABLE Camas (IdCama bigint NULL, CodigoCama varchar(200) NULL, IdNave smallint NULL, Lado varchar(200) NULL, Fila varchar(200) NULL, Columna varchar(200) NULL, Posicion int NULL, M3 int NULL, Estado varchar(200) NULL, IdCategoriaCama bigint NULL, Coeficiente decimal(18,4) NULL, FechaPosesion datetime NULL, SeUtilizaEnCargos bit NOT NULL DEFAULT 0, ImporteAlquiler decimal(18,4) NULL, PeriodoDesdeImpAlquiler int NULL, PeriodoHastaImpAlquiler int NULL, IdGrupoCama bigint NULL, IdTipoCama bigint NULL, NroCama bigint NULL, Cargos bit NOT NULL DEFAULT 0, EsMamaSanta bit NOT NULL DEFAULT 0, LimiteCredito decimal(18,2) NULL, TasaMunicipal decimal(18,2) NULL);
CREATE TABLE CamasClientes (IdCama bigint NULL, IdCliente bigint NULL, IdCamaCliente bigint NULL, CodigoCliente bigint NULL, Tipo varchar(200) NULL, UsuarioEmbarcacion bit NOT NULL DEFAULT 0, Cargos bit NOT NULL DEFAULT 0, TieneTasaMunicipal bit NOT NULL DEFAULT 0);
CREATE TABLE Reservas (IdReserva bigint NULL, IdEmbarcacion bigint NULL, IdCliente bigint NULL, CantidadPasajeros int NULL, FechaHoraSalida datetime NULL, FechaHoraLlegada datetime NULL, IdDestino bigint NULL, DestinoLibre varchar(200) NULL, EsEfectiva bit NOT NULL DEFAULT 0, Estado varchar(200) NULL, Activo bit NOT NULL DEFAULT 0, IdTimonel bigint NULL, NombreTimonel varchar(200) NULL, FechaAlta datetime NULL, FechaHoraBotada datetime NULL, FechaHoraIzada datetime NULL, IdNave int NULL, UsuarioAlta varchar(200) NULL, UsuarioBotado varchar(200) NULL, UsuarioIzado varchar(200) NULL, DeviceIdBotado varchar(200) NULL, DeviceIdIzado varchar(200) NULL, VersionCodeBotado varchar(200) NULL, VersionCodeIzado varchar(200) NULL, VersionNameBotado varchar(200) NULL, VersionNameIzado varchar(200) NULL, IdTurnoUnico varchar(200) NULL, ActualizaVtoTimonel bit NOT NULL DEFAULT 0, IdCama bigint NULL, SaldoCtaCte decimal(18,4) NULL, CantidadFactPendientes int NULL, Semaforo int NULL, Observacion varchar(200) NULL, NombreCompletoTimonel varchar(200) NULL, FechaReserva datetime NULL, HoraLlegadaPrevista varchar(200) NULL, IdBoton bigint NULL);
CREATE TABLE ReservasEstados (IdReserva bigint NULL, FechaHora datetime NULL, Estado varchar(200) NULL, Usuario varchar(200) NULL, IdClienteOperacion bigint NULL, NombreClienteOperacion varchar(200) NULL);
CREATE TABLE Retiros (IdRetiro bigint NULL, IdEmbarcacion bigint NULL, Rayones varchar(200) NULL, Parabrisas varchar(200) NULL, CortaCorriente varchar(200) NULL, Propela varchar(200) NULL, Botazos varchar(200) NULL, Lonas varchar(200) NULL, Otros varchar(200) NULL, Fecha datetime NULL, IdUsuario varchar(200) NULL, Tipo varchar(200) NULL, IdMotivoRetiro int NULL, IdCliente bigint NULL, Numero bigint NULL, Hora datetime NULL, IdDeposito bigint NULL, CantAmarraMetros bigint NULL, NroParteProA bigint NULL, MesesCorrespondeProA varchar(200) NULL, ImporteProA decimal(18,4) NULL, Observaciones varchar(200) NULL, DocumentoAduanero varchar(200) NULL);
CREATE TABLE Recepciones (IdRecepcion bigint NULL, IdEmbarcacion bigint NULL, Rayones varchar(200) NULL, Parabrisas varchar(200) NULL, CortaCorriente varchar(200) NULL, Propela varchar(200) NULL, Botazos varchar(200) NULL, Lonas varchar(200) NULL, Otros varchar(200) NULL, Fecha datetime NULL, IdUsuario varchar(200) NULL, IdCliente bigint NULL, Numero bigint NULL, Hora datetime NULL, IdDeposito bigint NULL, CantAmarraMetros bigint NULL, NroParteProA bigint NULL, MesesCorrespondeProA varchar(200) NULL, ImporteProA decimal(18,4) NULL, Observaciones varchar(200) NULL);
CREATE TABLE Turnos (Fecha datetime NULL, Hora time NULL, IdEmbarcacion bigint NULL, IdCliente bigint NULL, IdTipoTurno varchar(200) NULL, EsEfectivo bit NOT NULL DEFAULT 0, Observacion varchar(200) NULL);
CREATE TABLE BitacoraLecturasDNI (IdBitacoraLecturaDNI bigint IDENTITY(1,1) NOT NULL, CodigoBarraEscaneado varchar(200) NULL, LecturaExitosa bit NOT NULL DEFAULT 0, ClienteEncontrado bit NOT NULL DEFAULT 0, EncontradoUtilizando varchar(200) NULL, IdCliente bigint NULL, CodigoCliente bigint NULL, Id_NumberDocPer varchar(200) NULL, NumberDocPer varchar(200) NULL, IdentificacionCred varchar(200) NULL, FechaBitacora datetime NULL, NombreDispositivo varchar(200) NULL);
CREATE TABLE Novedades (IdNovedad int NULL, FechaNovedad datetime NULL, IdAreaComun bigint NULL, NombreAreaComun varchar(200) NULL, IdPorteria bigint NULL, NombrePorteria varchar(200) NULL, Observacion varchar(200) NULL, FechaAlta datetime NULL, Usuario varchar(200) NULL, IdEstadoNovedad varchar(200) NULL, NombreEstadoNovedad varchar(200) NULL, FechaEstado datetime NULL, UsuarioAsignado varchar(200) NULL, Comentario varchar(200) NULL);
CREATE TABLE NovedadesEstados (IdEstadoNovedad varchar(200) NULL, NombreEstadoNovedad varchar(200) NULL, Posicion int NULL, SolicitaUsuario bit NOT NULL DEFAULT 0);
CREATE TABLE MotivosRetiros (IdMotivoRetiro int NULL, NombreMotivoRetiro varchar(200) NULL);
CREATE TABLE Cargos (IdCargo int NULL, PeriodoLiquidacion int NULL, IdEmbarcacion bigint NULL, IdCliente bigint NULL, CantAcciones int NULL, FechaFirmaMandato datetime NULL, ImporteExpensas decimal(18,4) NULL, ImporteServicios decimal(18,4) NULL, ImporteExpensaAdicionalEslora decimal(18,4) NULL, ImporteExpensaAdicionalAlturaTotal decimal(18,4) NULL, ImporteGastosAdmin decimal(18,4) NULL, ImporteVarios decimal(18,4) NULL, ImporteAlquiler decimal(18,4) NULL, ImporteGastosIntermAlq decimal(18,4) NULL, ImporteTotal decimal(18,4) NULL, PrimerVto datetime NULL, ImportePrimerVto decimal(18,4) NULL, SegundoVto datetime NULL, ImporteSegundoVto decimal(18,4) NULL, SaldoAnterior decimal(18,4) NULL, IdSucursal int NULL, IdTipoComprobanteExpensa varchar(10) NULL, LetraExpensa varchar(1) NULL, CentroEmisorExpensa smallint NULL, NumeroComprobanteExpensa bigint NULL, IdTipoComprobanteAlquiler varchar(10) NULL, LetraAlquiler varchar(1) NULL, CentroEmisorAlquiler smallint NULL, NumeroComprobanteAlquiler bigint NULL, IdTipoComprobanteInversionista varchar(10) NULL, LetraInversionista varchar(1) NULL, CentroEmisorInversionista smallint NULL, NumeroComprobanteInversionista bigint NULL, ImporteAlquilerExpensas decimal(18,4) NULL, NombreCategoria varchar(200) NULL, NombreCategoriaEmbarcacion varchar(200) NULL, IdCama bigint NULL, CodigoCama varchar(200) NULL, ImporteTotalAdicionales decimal(18,4) NULL, IdGrupoCama int NULL, TipoLiquidacion varchar(1) NULL, IdCategoria int NULL, IdCategoriaEmbarcacion int NULL, CodigoCliente bigint NULL, NombreCliente varchar(200) NULL, CodigoEmbarcacion bigint NULL, NombreEmbarcacion varchar(200) NULL, LargoAccion decimal(18,4) NULL);
CREATE TABLE ClientesEstados (IdCliente bigint NULL, Fecha datetime NULL, Estado varchar(200) NULL, IdUsuario varchar(200) NULL);
CREATE TABLE EmbarcacionesEstados (IdEmbarcacion bigint NULL, Fecha datetime NULL, Estado varchar(200) NULL, Situacion varchar(200) NULL, IdUsuario varchar(200) NULL);
CREATE TABLE EmbarcacionesVencimientos (IdEmbarcacion bigint NULL, IdTipoVencimientoEmbarcacion int NULL, FechaVencimiento datetime NULL, Pagado bit NOT NULL DEFAULT 0, FechaPagado datetime NULL, IdUsuarioPagado varchar(200) NULL);
CREATE TABLE AdicionalesLiquidacion (IdAdicionalLiquidacion int NULL, NombreAdicionalLiquidacion varchar(200) NULL, Monto decimal(18,4) NULL, IdProducto varchar(200) NULL, Activo bit NOT NULL DEFAULT 0, CantidadMeses int NULL, CantidadCuotas int NULL, CuotaActual int NULL, ImprimeVoucher bit NOT NULL DEFAULT 0, ModificaCantidad bit NOT NULL DEFAULT 0, ModificaImporte bit NOT NULL DEFAULT 0, IdAdicional bigint NULL, Nombre varchar(200) NULL, Producto varchar(200) NULL);
CREATE TABLE AdicionalesCamas (IdCama bigint NULL, IdAdicionalLiquidacion int NULL, Cantidad decimal(18,4) NULL, Monto decimal(18,4) NULL, CantidadAdicional bigint NULL, ImporteAdicional decimal(18,4) NULL);
CREATE TABLE AdicionalesClientes (IdCliente bigint NULL, IdAdicionalLiquidacion int NULL, IdAdicional int NULL, Cantidad decimal(18,4) NULL, Monto decimal(18,4) NULL, CantidadAdicional bigint NULL, ImporteAdicional decimal(18,4) NULL);
CREATE TABLE Acciones (IdAccion bigint NULL, CodigoAccion varchar(200) NULL, Nombre varchar(200) NULL, NombreAccion varchar(200) NULL, IdCategoriaAccion int NULL, IdCategoria int NULL, Estado varchar(200) NULL, Pies decimal(18,4) NULL, Coeficiente decimal(18,4) NULL, SeUtilizaEnCargos bit NOT NULL DEFAULT 0, Cantidad decimal(18,4) NULL, CantidadAcciones bigint NULL, CoeficienteDistribucionExpensas decimal(18,4) NULL, ExpensasPorAccion varchar(200) NULL, LiquidoPorAccion varchar(200) NULL, LiquidoPorAccionCalculado varchar(200) NULL, LiquidoTotalPorPies varchar(200) NULL, NetoPorAccion varchar(200) NULL);
CREATE TABLE AccionesClientes (IdAccion bigint NULL, IdCliente bigint NULL, Tipo varchar(200) NULL, TipoAccion varchar(200) NULL);
CREATE TABLE Categorias (IdCategoria int NULL, NombreCategoria varchar(200) NULL, Descripcion varchar(200) NULL, FirmaMandato bit NOT NULL DEFAULT 0, AdquiereAcciones varchar(200) NULL, AdquiereCamas varchar(200) NULL, PideConyuge bit NOT NULL DEFAULT 0, TPFisicaDatosAdicionales bit NOT NULL DEFAULT 0, PideEmbarcacion varchar(200) NULL, PagaExpensas bit NOT NULL DEFAULT 0, PagaAlquiler bit NOT NULL DEFAULT 0, IdCaja int NULL, IdTipoComprobante varchar(200) NULL, IdCategoriaInversionista int NULL, IdCuenta bigint NULL, IdCuentaSecundaria bigint NULL, DescuentoRecargo decimal(18,4) NULL, IdInteres int NULL, LimiteMesesDeudaBotado int NULL, NivelAutorizacion int NULL, PerteneceAlComplejo bit NOT NULL DEFAULT 0, ColorCategoria varchar(200) NULL, ImporteGastosAdmin decimal(18,2) NULL);
CREATE TABLE CondicionesGanancias (IdCondicionGanancias smallint NULL, NombreCondicionGanancias varchar(200) NULL, NombreCondicionGananciasAbrev varchar(200) NULL, Activo bit NOT NULL DEFAULT 0);
CREATE TABLE CondicionesIngresosBrutos (IdCondicionIngresosBrutos smallint NULL, NombreCondicionIngresosBrutos varchar(200) NULL, NombreCondicionIngresosBrutosAbrev varchar(200) NULL, Activo bit NOT NULL DEFAULT 0);
CREATE TABLE TiposCombustibles (IdTipoCombustible int NULL, DescripcionTipoCombustible varchar(200) NULL);
CREATE TABLE TiposVencimientosEmbarcaciones (IdTipoVencimientoEmbarcacion int NULL, NombreTipoVencimientoEmbarcacion varchar(200) NULL);
CREATE TABLE TiposVencimientosEmbarcacionesDias (IdTipoVencimientoEmbarcacion int NULL, DiaMes datetime NULL);
CREATE TABLE LiquidacionesPagosPorAcciones (PeriodoLiquidacion int NULL, CantidadAcciones decimal(18,4) NULL, Pies decimal(18,4) NULL, CoeficienteDistribucionExpensas decimal(18,4) NULL, ExpensasPorAccion decimal(18,4) NULL, NetoPorAccion decimal(18,4) NULL, LiquidoPorAccion decimal(18,4) NULL, LiquidoPorAccionCalculado decimal(18,4) NULL, LiquidoTotalPorPies decimal(18,4) NULL, Cantidad decimal(18,4) NULL, Coeficiente decimal(18,4) NULL);
CREATE TABLE ServiciosEmbarcaciones (IdServicioEmbarcacion int NULL, NombreServicioEmbarcacion varchar(200) NULL, IdRubroServicioEmbarcacion int NULL, Precio decimal(18,4) NULL, Activo bit NOT NULL DEFAULT 0);
CREATE TABLE RubrosServiciosEmbarcaciones (IdRubroServicioEmbarcacion int NULL, NombreRubroServicioEmbarcacion varchar(200) NULL, Activo bit NOT NULL DEFAULT 0);
INSERT INTO RubrosServiciosEmbarcaciones (IdRubroServicioEmbarcacion, NombreRubroServicioEmbarcacion, Activo) VALUES (1, 'GENERAL', 1);
CREATE TABLE ClientesDirecciones (IdCliente bigint NULL, IdDireccion int NULL, Calle varchar(200) NULL, IdLocalidad int NULL);
CREATE TABLE EstadosCiviles (IdEstadoCivil int NULL, NombreEstadoCivil varchar(200) NULL);
CREATE TABLE Nacionalidades (IdNacionalidad int NULL, NombreNacionalidad varchar(200) NULL);
CREATE TABLE Destinos (IdDestino int NULL, NombreDestino varchar(200) NULL, EsLibre bit NOT NULL DEFAULT 0);
CREATE TABLE CategoriasCamas (IdCategoriaCama int NULL, NombreCategoriaCama varchar(200) NULL, NombreCategoria varchar(200) NULL, ImporteAlquiler decimal(18,4) NULL, Color int NULL, Largo decimal(18,2) NULL, TasaMunicipal decimal(18,4) NULL, ImporteExpensas decimal(18,2) NULL, ImporteGastosAdmin decimal(18,4) NULL, ImporteGastosIntermAlq decimal(18,2) NULL, PorcDescAlquiler decimal(18,2) NULL);
CREATE TABLE GruposCamas (IdGrupoCama int NULL, NombreGrupoCama varchar(200) NULL);
CREATE TABLE Naves (IdNave smallint NULL, CodigoNave varchar(200) NULL, NombreNave varchar(200) NULL, IdTipoNave smallint NULL);
CREATE TABLE TiposNaves (IdTipoNave smallint NULL, NombreTipoNave varchar(200) NULL);
CREATE TABLE CategoriasImagenes (IdCategoria int NULL, IdTipoNave int NULL, Foto varbinary(max) NULL, FotoReverso varbinary(max) NULL, ColorFuente varchar(30) NULL, ColorFuenteVto varchar(30) NULL);
CREATE TABLE MarcasEmbarcaciones (IdMarcaEmbarcacion int NULL, NombreMarcaEmbarcacion varchar(200) NULL);
CREATE TABLE ModelosEmbarcaciones (IdModeloEmbarcacion int NULL, NombreModeloEmbarcacion varchar(200) NULL, IdMarcaEmbarcacion int NULL);
CREATE TABLE MarcasMotores (IdMarcaMotor int NULL, NombreMarcaMotor varchar(200) NULL);
CREATE TABLE ModelosMotores (IdModeloMotor int NULL, NombreModeloMotor varchar(200) NULL, IdMarcaMotor int NULL);
CREATE TABLE TiposMotores (IdTipoMotor int NULL, NombreTipoMotor varchar(200) NULL, DescripcionTipoMotor varchar(200) NULL);
CREATE TABLE TiposMatriculas (IdTipoMatricula int NULL, NombreTipoMatricula varchar(200) NULL, TieneNumeros bit NOT NULL DEFAULT 0);
CREATE TABLE CategoriasEmbarcaciones (IdCategoriaEmbarcacion int NULL, NombreCategoriaEmbarcacion varchar(200) NULL, ImporteGastosAdmin decimal(18,4) NULL, ImporteExpensas decimal(18,2) NULL, ImporteAlquiler decimal(18,2) NULL, ImporteGastosIntermAlq decimal(18,2) NULL, PorcDescAlquiler decimal(18,2) NULL, ExpensasRelacionCategoria decimal(18,4) NULL, Largo decimal(18,2) NULL, IdTipoEmbarcacion int NULL);
CREATE TABLE CategoriasAcciones (IdCategoriaAccion int NULL, NombreCategoriaAccion varchar(200) NULL, Pies decimal(18,2) NULL, CoeficienteDistribucionExpensas decimal(18,4) NULL);
CREATE TABLE TiposSociedades (IdTipoSociedad int NULL, NombreTipoSociedad varchar(200) NULL);
CREATE TABLE TiposTimoneles (IdTipoTimonel int NULL, NombreTipoTimonel varchar(200) NULL);
INSERT INTO TiposTimoneles (IdTipoTimonel, NombreTipoTimonel) VALUES (1, 'TIMONEL');
CREATE TABLE Tarjetas (IdTarjeta int NULL, NombreTarjeta varchar(200) NULL);
CREATE TABLE TiposDeExension (IdTipoDeExension smallint NULL, NombreTipoDeExension varchar(200) NULL);
CREATE TABLE Actividades (IdProvincia varchar(10) NULL, IdActividad int NULL, NombreActividad varchar(200) NULL, Porcentaje decimal(10,2) NULL);
CREATE TABLE Sectores (IdSector int NULL, NombreSector varchar(200) NULL);
CREATE TABLE TiposEmbarcaciones (IdTipoEmbarcacion int NULL, NombreTipoEmbarcacion varchar(200) NULL);
CREATE TABLE Intereses (IdInteres int NULL, NombreInteres varchar(200) NULL, Porcentaje decimal(18,4) NULL);
CREATE TABLE AreasComunes (IdAreaComun varchar(200) NULL, NombreAreaComun varchar(200) NULL, IdNave smallint NULL, Nave bit NOT NULL DEFAULT 0);
CREATE TABLE Documentos (idDocumento int NULL, Nombre varchar(200) NULL, Grupo varchar(200) NULL, Version decimal(18,4) NULL, Documento varbinary(max) NULL);
CREATE TABLE EstadosTurnos (IdEstadoTurno int NULL, NombreEstadoTurno varchar(200) NULL, Finalizado bit NOT NULL DEFAULT 0);
CREATE TABLE VentasFormasPago (IdFormasPago int NULL, NombreFormasPago varchar(200) NULL, Dias int NULL, Tipo varchar(20) NULL);
CREATE TABLE Monedas (IdMoneda int NULL, NombreMoneda varchar(200) NULL, FactorConversion decimal(18,4) NULL);
CREATE TABLE Provincias (IdProvincia varchar(200) NULL, NombreProvincia varchar(200) NULL);

-- Shared tables (the framework's) as CysaBex's data layer and rules use them.
CREATE TABLE Localidades (IdLocalidad int NOT NULL PRIMARY KEY, NombreLocalidad varchar(100) NOT NULL, IdProvincia varchar(10) NULL, CodigoPostal varchar(10) NULL);
CREATE TABLE Bancos (IdBanco int NOT NULL PRIMARY KEY, NombreBanco varchar(100) NOT NULL, Empresa int NULL, Convenio int NULL, Servicio varchar(20) NULL);
CREATE TABLE Empleados (IdEmpleado int NOT NULL PRIMARY KEY, NombreEmpleado varchar(100) NOT NULL, IdBanco int NULL, TipoEmpleado varchar(20) NULL);
CREATE TABLE TiposDocumento (TipoDocumento varchar(10) NOT NULL PRIMARY KEY, NombreTipoDocumento varchar(50) NULL, EsAutoincremental bit NOT NULL DEFAULT 0);
CREATE TABLE CategoriasFiscales (IdCategoriaFiscal int NOT NULL PRIMARY KEY, NombreCategoriaFiscal varchar(50) NOT NULL, IvaDiscriminado bit NOT NULL DEFAULT 0,
  UtilizaImpuestos bit NOT NULL DEFAULT 0, SolicitaCUIT bit NOT NULL DEFAULT 0, LetraFiscal varchar(1) NULL, EsPasiblePercIIBB bit NOT NULL DEFAULT 0);
CREATE TABLE CuentasBancariasClase (IdCuentaBancariaClase int NOT NULL PRIMARY KEY, NombreCuentaBancariaClase varchar(50) NOT NULL);
CREATE TABLE ContabilidadCuentas (IdCuenta bigint NOT NULL PRIMARY KEY, NombreCuenta varchar(100) NOT NULL);
CREATE TABLE ZonasGeograficas (IdZonaGeografica varchar(20) NOT NULL PRIMARY KEY, NombreZonaGeografica varchar(100) NOT NULL);
CREATE TABLE Productos (IdProducto varchar(40) NOT NULL PRIMARY KEY, NombreProducto varchar(200) NOT NULL, Alicuota decimal(10,2) NOT NULL DEFAULT 0,
  EsObservacion bit NOT NULL DEFAULT 0, Kilos decimal(18,3) NOT NULL DEFAULT 0, IdMoneda int NULL);
CREATE TABLE TiposComprobantes (IdTipoComprobante varchar(10) NOT NULL PRIMARY KEY, DescripcionAbrev varchar(30) NULL, UtilizaImpuestos bit NOT NULL DEFAULT 0,
  GrabaLibro bit NOT NULL DEFAULT 0, EsComercial bit NOT NULL DEFAULT 0, EsPreElectronico bit NOT NULL DEFAULT 0, LetrasHabilitadas varchar(10) NULL,
  ActualizaCtaCte bit NOT NULL DEFAULT 0, EsAnticipo bit NOT NULL DEFAULT 0, EsRecibo bit NOT NULL DEFAULT 0);
CREATE TABLE TiposImpuestos (IdTipoImpuesto varchar(20) NOT NULL PRIMARY KEY, NombreTipoImpuesto varchar(100) NOT NULL);
CREATE TABLE Impresoras (IdImpresora int NOT NULL PRIMARY KEY, IdSucursal int NOT NULL, NombrePC varchar(100) NULL, IdTipoComprobante varchar(10) NOT NULL, CentroEmisor smallint NOT NULL);
CREATE TABLE CajasNombres (IdCaja int NOT NULL PRIMARY KEY, NombreCaja varchar(100) NOT NULL);
CREATE TABLE VentasNumeros (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraFiscal varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, Numero bigint NOT NULL, Fecha datetime NULL);
CREATE TABLE Ventas (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL,
  Fecha datetime NOT NULL, IdCliente bigint NOT NULL, ImporteTotal decimal(18,2) NOT NULL, Periodo int NULL, Observacion varchar(500) NULL, Usuario varchar(50) NULL, Anulado bit NOT NULL DEFAULT 0,
  IdEmbarcacion bigint NULL, CodigoEmbarcacion bigint NULL, NombreEmbarcacion varchar(100) NULL, IdCategoriaEmbarcacion int NULL, NombreCategoriaEmbarcacion varchar(100) NULL,
  IdFormasPago int NULL, IdVendedor int NULL);
CREATE TABLE VentasProductos (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL,
  Orden int NOT NULL, IdProducto varchar(40) NOT NULL, NombreProducto varchar(200) NULL, Cantidad decimal(18,2) NOT NULL, Precio decimal(18,2) NOT NULL, Alicuota decimal(10,2) NOT NULL);
CREATE TABLE VentasObservaciones (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, LetraComprobante varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL,
  Linea int NOT NULL, Observacion varchar(500) NULL);
CREATE TABLE VentasImpuestos (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, Letra varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL,
  IdTipoImpuesto varchar(20) NOT NULL, Alicuota decimal(10,2) NOT NULL, Bruto decimal(18,2) NULL, Neto decimal(18,2) NULL, Importe decimal(18,2) NULL);
CREATE TABLE CuentasCorrientes (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, Letra varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL,
  IdCliente bigint NOT NULL, Fecha datetime NOT NULL, FechaVencimiento datetime NULL, ImporteTotal decimal(18,2) NOT NULL, Saldo decimal(18,2) NOT NULL, IdVendedor int NULL,
  IdFormasPago int NULL, Observacion varchar(500) NULL, IdCama int NULL, IdCategoriaCama int NULL, NombreCategoriaCama varchar(100) NULL, IdCategoria int NULL, NombreCategoria varchar(100) NULL,
  Largo decimal(18,2) NULL, Cargos bit NOT NULL DEFAULT 0, UsuarioEmbarcacion bit NOT NULL DEFAULT 0);
CREATE TABLE CuentasCorrientesCuotas (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, Letra varchar(1) NOT NULL, CentroEmisor smallint NOT NULL, NumeroComprobante bigint NOT NULL,
  Cuota int NOT NULL, FechaVencimiento datetime NULL, ImporteCuota decimal(18,2) NOT NULL, SaldoCuota decimal(18,2) NOT NULL);
CREATE TABLE CuentasCorrientesPagos (IdSucursal int NOT NULL, Periodo int NOT NULL, IdCliente bigint NOT NULL, Fecha datetime NOT NULL, Importe decimal(18,2) NOT NULL, TipoLiquidacion varchar(20) NULL,
  IdTipoComprobante varchar(10) NULL, Letra varchar(1) NULL, CentroEmisor smallint NULL, NumeroComprobante bigint NULL, IdTipoComprobante2 varchar(10) NULL, Letra2 varchar(1) NULL, CentroEmisor2 smallint NULL, NumeroComprobante2 bigint NULL);
CREATE TABLE ClientesActividades (IdCliente bigint NOT NULL, IdProvincia varchar(10) NOT NULL, IdActividad int NOT NULL, Alicuota decimal(10,2) NULL);
CREATE TABLE Bitacora (IdBitacora serial, Tipo varchar(20) NOT NULL, Origen varchar(100) NULL, Texto varchar(2000) NULL, Fecha datetime NOT NULL, Usuario varchar(50) NULL);
CREATE TABLE TurnosCalendarios (IdTurnoUnico varchar(50) NOT NULL PRIMARY KEY, IdAplicacion int NULL, IdCliente bigint NULL, NombreCliente varchar(100) NULL, IdEmbarcacion bigint NULL,
  NombreEmbarcacion varchar(100) NULL, IdDestino int NULL, DestinoLibre varchar(200) NULL, CantidadPasajeros int NULL, FechaDesde datetime NULL, FechaHoraLlegada datetime NULL,
  IdTipoTurno varchar(10) NULL, IdEstadoTurno int NULL, EsEfectivo bit NOT NULL DEFAULT 0);
CREATE TABLE CRMNovedades (IdTipoNovedad varchar(20) NOT NULL, IdNovedad bigint NOT NULL, NumeroNovedad bigint NULL, IdEmpresa int NULL, IdSucursal int NULL, Descripcion varchar(2000) NULL,
  Fecha datetime NULL, IdEstadoNovedad int NULL, FechaEstadoNovedad datetime NULL, Interlocutor varchar(100) NULL, IdCliente bigint NULL, IdEmbarcacion bigint NULL);
CREATE TABLE CRMNovedadesSeguimiento (IdTipoNovedad varchar(20) NOT NULL, IdNovedad bigint NOT NULL, FechaSeguimiento datetime NOT NULL, Comentario varchar(2000) NULL,
  Interlocutor varchar(100) NULL, EsComentarioPrivado bit NOT NULL DEFAULT 0, IdEstadoNovedad int NULL, Usuario varchar(50) NULL);
CREATE TABLE CRMTiposNovedades (IdTipoNovedad varchar(20) NOT NULL PRIMARY KEY, NombreTipoNovedad varchar(100) NOT NULL);
CREATE TABLE CRMTiposNovedadesDinamicos (IdTipoNovedad varchar(20) NOT NULL, IdNombreDinamico varchar(50) NOT NULL);
CREATE TABLE Numeradores (IdNumerador varchar(30) NOT NULL PRIMARY KEY, Numero bigint NOT NULL, Descripcion varchar(100) NULL);
CREATE TABLE MovimientosServicios (IdMovimientoServicio int NOT NULL PRIMARY KEY, Fecha datetime NOT NULL, IdEmbarcacion bigint NOT NULL, ImporteTotal decimal(18,2) NOT NULL, IdUsuario varchar(50) NULL, PeriodoLiquidacion int NULL);
CREATE TABLE MovimientosServiciosDetalles (IdMovimientoServicio int NOT NULL, Item int NOT NULL, IdServicio int NOT NULL, Cantidad decimal(18,2) NOT NULL, Precio decimal(18,2) NOT NULL, ImporteTotal decimal(18,2) NOT NULL);
-- The purchases passed to the settlements and how they are shared out (ComprasLiquidacion, LiquidacionesDetalle).
CREATE TABLE Proveedores (IdProveedor bigint NOT NULL PRIMARY KEY, NombreProveedor varchar(100) NOT NULL, TipoDocProveedor varchar(10) NULL, NroDocProveedor bigint NULL);
CREATE TABLE RubrosConceptos (IdRubroConcepto int NOT NULL PRIMARY KEY, NombreRubroConcepto varchar(100) NOT NULL);
CREATE TABLE Conceptos (IdConcepto int NOT NULL PRIMARY KEY, IdRubroConcepto int NOT NULL, NombreConcepto varchar(100) NOT NULL, ImprimeProveedor bit NOT NULL DEFAULT 0,
  EsNogravado bit NOT NULL DEFAULT 0, ImprimeDetalleComprobante bit NOT NULL DEFAULT 0);
CREATE TABLE ComprasProductos (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, Letra varchar(1) NOT NULL, CentroEmisor int NOT NULL, NumeroComprobante bigint NOT NULL,
  IdProveedor bigint NOT NULL, Orden bigint NOT NULL, IdConcepto int NOT NULL, Importe decimal(18,2) NOT NULL, Alicuota decimal(10,2) NULL, MontoAplicado decimal(18,2) NOT NULL DEFAULT 0,
  MontoSaldo decimal(18,2) NOT NULL DEFAULT 0, PasajeMovimiento bit NOT NULL DEFAULT 0);
CREATE TABLE ComprasDistribucionExpensas (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, Letra varchar(1) NOT NULL, CentroEmisor int NOT NULL,
  NumeroComprobante bigint NOT NULL, IdProveedor bigint NOT NULL, IdAreaComun varchar(200) NOT NULL, Importe decimal(18,2) NOT NULL);
-- How a purchase is shared out over the groups of racks (the owners' earnings deduct each group's part; the purchases' entry,
-- which is not in this repository, writes it, as it writes ComprasDistribucionExpensas).
CREATE TABLE ComprasDistribucionPorGrupo (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, Letra varchar(1) NOT NULL, CentroEmisor int NOT NULL,
  NumeroComprobante bigint NOT NULL, IdProveedor bigint NOT NULL, IdGrupoCama int NOT NULL, Importe decimal(18,2) NOT NULL);
CREATE TABLE ComprasLiquidaciones (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, Letra varchar(1) NOT NULL, CentroEmisor int NOT NULL, NumeroComprobante bigint NOT NULL,
  IdProveedor bigint NOT NULL, IdConcepto int NOT NULL, Orden bigint NOT NULL, OrdenLiquidacion int NOT NULL, ImporteALiquidar decimal(18,2) NOT NULL, Liquidado bit NOT NULL DEFAULT 0,
  PeriodoLiquidacion int NULL, FechaLiquidacion datetime NULL);
CREATE TABLE LiquidacionesDetalle (PeriodoLiquidacion int NOT NULL, IdRubroConcepto int NOT NULL, IdConcepto int NOT NULL, IdProveedor bigint NOT NULL, ImporteConcepto decimal(18,2) NULL,
  NombreConcepto varchar(100) NULL, NombreRubroConcepto varchar(100) NULL, NombreProveedor varchar(100) NULL, ImprimeProveedor bit NOT NULL DEFAULT 0, ImporteDistribuido decimal(18,2) NULL);
CREATE TABLE LiquidacionesDetallesClientes (PeriodoLiquidacion int NOT NULL, IdLiquidacionDetalleCliente int NOT NULL, IdCliente bigint NOT NULL, IdEmbarcacion bigint NULL, IdCama bigint NULL,
  IdEmbarcacionAdherente bigint NULL, IdCategoria int NULL, CodigoCliente bigint NULL, NombreCliente varchar(200) NULL, IdCategoriaEmbarcacion int NULL,
  NombreCategoriaEmbarcacion varchar(200) NULL, CodigoEmbarcacion bigint NULL, NombreClienteAdherente varchar(200) NULL, CodigoCama int NULL, NombreCama varchar(200) NULL,
  NombreCategoria varchar(200) NULL, NombreEmbarcacion varchar(200) NULL, NombreEmbarcacionAdherente varchar(200) NULL, Importe decimal(18,2) NULL, ImporteAlquiler decimal(18,2) NULL,
  ImporteExpensaAdicionalEslora decimal(18,2) NULL, ImporteExpensaAdicionalAlturaTotal decimal(18,2) NULL, ImporteAdicionalCategoria decimal(18,2) NULL,
  ImporteExpensaAdicionalAlquileres decimal(18,2) NULL);
CREATE TABLE LiquidacionesClientes (PeriodoLiquidacion int NOT NULL, TipoLiquidacion varchar(1) NOT NULL, IdCliente bigint NULL, CodigoCliente bigint NULL, NombreCliente varchar(200) NULL, IdCategoria int NULL, NombreCategoria varchar(200) NULL, IdTipoPersona varchar(200) NULL, AccionesAdquiridas int NULL, SaldoAcciones int NULL, CamasAsignadas int NULL, FechaFirmaMandato datetime NULL, ApellidoMaterno varchar(200) NULL, IdCategoriaFiscal bigint NULL, NombreCategoriaFiscal varchar(200) NULL, IdTipoSociedad bigint NULL, NombreTipoSociedad varchar(200) NULL, NombreDeFantasia varchar(200) NULL, Direccion varchar(200) NULL, IdLocalidad bigint NULL, Telefono varchar(200) NULL, Celular varchar(200) NULL, CorreoElectronico varchar(200) NULL, FechaNacimiento datetime NULL, TipoDocCliente varchar(200) NULL, NroDocCliente bigint NULL, CUIT bigint NULL, IdEstadoCivil bigint NULL, NombreEstadoCivil varchar(200) NULL, IdNacionalidad bigint NULL, NombreNacionalidad varchar(200) NULL, IdClienteConyuge bigint NULL, CodigoClienteConyuge bigint NULL, NombreClienteConyuge varchar(200) NULL, IdTipoTimonel bigint NULL, NombreTipoTimonel varchar(200) NULL, NumeroCarnetTimonel varchar(200) NULL, FechaEstatuto datetime NULL, FechaActaDistribucionCargos datetime NULL, FechaPoder datetime NULL, FechaContratoSocial datetime NULL, FechaDesignacionGerente datetime NULL, Foto varbinary(max) NULL, Observacion varchar(200) NULL, Notificacion varchar(200) NULL, FechaAlta datetime NULL, Estado varchar(200) NULL, Activo bit NOT NULL DEFAULT 0, ClaveWeb varchar(200) NULL, CBU varchar(200) NULL, IdBanco bigint NULL, NombreBanco varchar(200) NULL, IdCuentaBancariaClase bigint NULL, NombreCuentaBancariaClase varchar(200) NULL, NumeroCuentaBancaria varchar(200) NULL, IdCobrador int NULL, IngresosBrutos varchar(200) NULL, IdCondicionIngresosBrutos smallint NULL, IdCondicionGanancias smallint NULL, InscriptoIBStaFe bit NOT NULL DEFAULT 0, LocalIB bit NOT NULL DEFAULT 0, ConvMultilateralIB bit NOT NULL DEFAULT 0, IdTarjeta int NULL, NroTarjeta bigint NULL, IdTipoComprobante varchar(200) NULL, RecibeNotificaciones bit NOT NULL DEFAULT 0, SiMovilIdUsuario varchar(200) NULL, SiMovilClave varchar(200) NULL, PublicarEnWeb bit NOT NULL DEFAULT 0, IdVendedor bigint NULL, NombreVendedor varchar(200) NULL, IdListaPrecios int NULL, IdZonaGeografica bigint NULL, NombreZonaGeografica varchar(200) NULL, LimiteDeCredito decimal(18,4) NULL, DescuentoRecargoPorc decimal(18,4) NULL, IdClienteCtaCte bigint NULL, CuitCtaBancaria bigint NULL, FechaVtoCarnet datetime NULL, IdentificacionCred varchar(200) NULL, NivelAutorizacion smallint NULL, IdCuentaContable bigint NULL, EsClienteGenerico bit NOT NULL DEFAULT 0, FechaVtoCredencial datetime NULL, RazonSocial varchar(200) NULL, Calle varchar(200) NULL, NumeroCalle bigint NULL, Barrio varchar(200) NULL, Localidad varchar(200) NULL, CodigoPostal bigint NULL, NroNavegacionCliente bigint NULL, DescuentoRecargoPorc2 decimal(18,2) NULL, IdEstadoCliente int NULL, IdTipoDeExension smallint NULL, AnioExension int NULL, NroCertExension varchar(200) NULL, NroCertPropio varchar(200) NULL, CorreoAdministrativo varchar(200) NULL, IdConyuge bigint NULL, ActualizadorAptoParaInstalar bit NOT NULL DEFAULT 0, Alicuota2deProducto varchar(50) NULL, Altura int NULL, Altura2 int NULL, CertificadoMiPyme bit NOT NULL DEFAULT 0, CodigoClienteLetras varchar(50) NULL, Direccion2 varchar(200) NULL, EsExentoPercIVARes53292023 bit NOT NULL DEFAULT 0, HabilitarVisita bit NOT NULL DEFAULT 0, IdCalle int NULL, IdCalle2 int NULL, IdDadoAltaPor int NULL, IdEstado int NULL, IdLocalidad2 int NULL, IdTipoCliente int NULL, RepartoIndependiente bit NOT NULL DEFAULT 0, SaldoLimiteDeCredito decimal(18,2) NULL, Sexo varchar(10) NULL, UtilizaAppSoporte bit NOT NULL DEFAULT 0, ValorizacionCliente decimal(18,4) NULL, ValorizacionCoeficienteDeuda decimal(18,4) NULL, ValorizacionCoeficienteFacturacion decimal(18,4) NULL, ValorizacionDeuda decimal(18,4) NULL, ValorizacionEstrellas int NULL, ValorizacionFacturacion decimal(18,4) NULL, ValorizacionFacturacionMensual decimal(18,4) NULL, ValorizacionImporteAdeudado decimal(18,4) NULL, ValorizacionProyecto decimal(18,4) NULL, ValorizacionProyectoObservacion varchar(500) NULL, VerEnConsultas bit NOT NULL DEFAULT 0);
CREATE TABLE LiquidacionesEmbarcaciones (PeriodoLiquidacion int NOT NULL, TipoLiquidacion varchar(1) NOT NULL, IdEmbarcacion bigint NULL, CodigoEmbarcacion bigint NULL, NombreEmbarcacion varchar(200) NULL, IdCategoriaEmbarcacion int NULL, NombreCategoriaEmbarcacion varchar(200) NULL, Matricula varchar(200) NULL, IdMarcaEmbarcacion bigint NULL, NombreMarcaEmbarcacion varchar(200) NULL, IdModeloEmbarcacion bigint NULL, NombreModeloEmbarcacion varchar(200) NULL, Color varchar(200) NULL, Eslora decimal(18,4) NULL, Manga decimal(18,4) NULL, Puntal decimal(18,4) NULL, ImporteAdicionalEslora decimal(18,4) NULL, ImporteAdicionalAlturaTotal decimal(18,4) NULL, NumeroSerieCasco varchar(200) NULL, Anio int NULL, KilosEnSeco int NULL, Observacion varchar(200) NULL, FechaAlta datetime NULL, Activo bit NOT NULL DEFAULT 0, IdTimonel int NULL, EnMantenimiento bit NOT NULL DEFAULT 0, UtilizaCamaDeCortesia bit NOT NULL DEFAULT 0, Estado varchar(200) NULL, Situacion varchar(200) NULL, IdCama bigint NULL, CodigoCama bigint NULL, PorcDescAlquiler decimal(18,4) NULL, PeriodoDesdeDescAlquiler int NULL, PeriodoHastaDescAlquiler int NULL, FechaRecepcion datetime NULL, FechaRetiro datetime NULL, AlturaTotal decimal(18,4) NULL, PorcDescExpensas decimal(18,4) NULL, PeriodoDesdeDescExpensas int NULL, PeriodoHastaDescExpensas int NULL, ImporteAlquiler decimal(18,4) NULL, PeriodoDesdeImpAlquiler int NULL, PeriodoHastaImpAlquiler int NULL, PorcDescExtra decimal(18,4) NULL, PeriodoDesdeDescExtra int NULL, PeriodoHastaDescExtra int NULL, FechaVtoMatricTramite datetime NULL, DatosSeguro varchar(200) NULL, FechaVtoElemSeguridad datetime NULL, BotadoRestringidoPrefectura bit NOT NULL DEFAULT 0, FechaVtoPoliza datetime NULL, ImporteAsegurado decimal(18,4) NULL, ValorTotalEnDolares decimal(18,4) NULL, IdMonedaImporteAsegurado int NULL, PeriodoContrato bit NOT NULL DEFAULT 0, PeriodoContratoDesde datetime NULL, PeriodoContratoHasta datetime NULL, TieneObservacionesTurno bit NOT NULL DEFAULT 0, ObservacionesTurno varchar(200) NULL, BloqueaTurno bit NOT NULL DEFAULT 0, CotizacionSeguroCasco decimal(18,4) NULL, CotizacionSeguroMotor decimal(18,4) NULL, CotizacionSeguroOtros decimal(18,4) NULL, CotizacionSeguroTotal decimal(18,4) NULL, IdMonedaCotizacionSeguro int NULL);
CREATE TABLE LiquidacionesEmbarcacionesClientes (PeriodoLiquidacion int NOT NULL, TipoLiquidacion varchar(1) NOT NULL, IdEmbarcacion bigint NULL, IdCliente bigint NULL, Tipo varchar(200) NULL, ResponsableCargos bit NOT NULL DEFAULT 0, Activo bit NOT NULL DEFAULT 0, Observacion varchar(200) NULL, Banderin varchar(200) NULL);
CREATE TABLE LiquidacionesAcciones (PeriodoLiquidacion int NOT NULL, TipoLiquidacion varchar(1) NOT NULL, IdAccion bigint NULL, CodigoAccion varchar(200) NULL, Nombre varchar(200) NULL, NombreAccion varchar(200) NULL, IdCategoriaAccion int NULL, IdCategoria int NULL, Estado varchar(200) NULL, Pies decimal(18,4) NULL, Coeficiente decimal(18,4) NULL, SeUtilizaEnCargos bit NOT NULL DEFAULT 0, Cantidad decimal(18,4) NULL, CantidadAcciones bigint NULL, CoeficienteDistribucionExpensas decimal(18,4) NULL, ExpensasPorAccion varchar(200) NULL, LiquidoPorAccion varchar(200) NULL, LiquidoPorAccionCalculado varchar(200) NULL, LiquidoTotalPorPies varchar(200) NULL, NetoPorAccion varchar(200) NULL);
CREATE TABLE LiquidacionesAccionesClientes (PeriodoLiquidacion int NOT NULL, TipoLiquidacion varchar(1) NOT NULL, IdAccion bigint NULL, IdCliente bigint NULL, Tipo varchar(200) NULL, TipoAccion varchar(200) NULL);
CREATE TABLE LiquidacionesCategorias (PeriodoLiquidacion int NOT NULL, TipoLiquidacion varchar(1) NOT NULL, IdCategoria int NULL, NombreCategoria varchar(200) NULL, Descripcion varchar(200) NULL, FirmaMandato bit NOT NULL DEFAULT 0, AdquiereAcciones varchar(200) NULL, AdquiereCamas varchar(200) NULL, PideConyuge bit NOT NULL DEFAULT 0, TPFisicaDatosAdicionales bit NOT NULL DEFAULT 0, PideEmbarcacion varchar(200) NULL, PagaExpensas bit NOT NULL DEFAULT 0, PagaAlquiler bit NOT NULL DEFAULT 0, IdCaja int NULL, IdTipoComprobante varchar(200) NULL, IdCategoriaInversionista int NULL, IdCuenta bigint NULL, IdCuentaSecundaria bigint NULL, DescuentoRecargo decimal(18,4) NULL, IdInteres int NULL, LimiteMesesDeudaBotado int NULL, NivelAutorizacion int NULL, PerteneceAlComplejo bit NOT NULL DEFAULT 0, ColorCategoria varchar(200) NULL, ImporteGastosAdmin decimal(18,2) NULL);
CREATE TABLE LiquidacionesCategoriasAcciones (PeriodoLiquidacion int NOT NULL, TipoLiquidacion varchar(1) NOT NULL, IdCategoriaAccion int NULL, NombreCategoriaAccion varchar(200) NULL, Pies decimal(18,2) NULL, CoeficienteDistribucionExpensas decimal(18,4) NULL);
CREATE TABLE LiquidacionesCategoriasEmbarcaciones (PeriodoLiquidacion int NOT NULL, TipoLiquidacion varchar(1) NOT NULL, IdCategoriaEmbarcacion int NULL, NombreCategoriaEmbarcacion varchar(200) NULL, ImporteGastosAdmin decimal(18,4) NULL, ImporteExpensas decimal(18,2) NULL, ImporteAlquiler decimal(18,2) NULL, ImporteGastosIntermAlq decimal(18,2) NULL, PorcDescAlquiler decimal(18,2) NULL, ExpensasRelacionCategoria decimal(18,4) NULL, Largo decimal(18,2) NULL, IdTipoEmbarcacion int NULL);
CREATE TABLE Liquidaciones (PeriodoLiquidacion int NOT NULL, FechaLiquidacion datetime NULL, TotalExpensas decimal(18,2) NULL, TotalAlquiler decimal(18,2) NULL, TotalServicios decimal(18,2) NULL,
  TotalGastosAdmin decimal(18,2) NULL, TotalLiquidacion decimal(18,2) NULL, FechaFacturado datetime NULL, TotalGastosNoGravado decimal(18,2) NULL, TotalGastosIVA105 decimal(18,2) NULL,
  TotalGastosIVA210 decimal(18,2) NULL, TotalGastosIVA270 decimal(18,2) NULL, TotalGastosNeto105 decimal(18,2) NULL, TotalGastosNeto210 decimal(18,2) NULL, TotalGastosNeto270 decimal(18,2) NULL,
  TotalAlquilerAnterior decimal(18,2) NULL, TotalGastosOperativos decimal(18,2) NULL, ProcesoAlquileres bit NOT NULL DEFAULT 0, ProcesoExpensas bit NOT NULL DEFAULT 0,
  TotalExpensaAdicionalEslora decimal(18,2) NULL, TotalExpensaAdicionalAlturaTotal decimal(18,2) NULL, TotalGastosIntermAlq decimal(18,2) NULL, FechaFacturadoExpensas datetime NULL,
  TotalAlquilerAnteriorCalculos decimal(18,2) NULL, CantAcciones int NULL, CantAccionesExpensas int NULL, CantAccionesAlquileres int NULL, CantAccionesInversionistas int NULL,
  FechaPagoGanancias datetime NULL, ImporteGananciasAdicPorAccion decimal(18,2) NULL, ImporteAdicionalPorAccionOtros decimal(18,2) NULL);

-- What a new install needs to offer its jobs: a collector (on Banco Macro: the collectors of the investors' payments
-- are the employees with a bank), the client and boat catalogues' first rows (the "A DEFINIR" rows that the imports
-- fall back on), a shed, a destination for free-text launches.
INSERT INTO Bancos (IdBanco, NombreBanco) VALUES (285, 'Banco Macro');
INSERT INTO Empleados (IdEmpleado, NombreEmpleado, IdBanco, TipoEmpleado) VALUES (1, 'Administración', 285, 'Cobrador');
INSERT INTO ZonasGeograficas (IdZonaGeografica, NombreZonaGeografica) VALUES ('1', 'General');
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('DNI', 'Documento Nacional de Identidad');
INSERT INTO TiposDocumento (TipoDocumento, NombreTipoDocumento) VALUES ('CUIT', 'Clave Única de Identificación Tributaria');
INSERT INTO CategoriasFiscales (IdCategoriaFiscal, NombreCategoriaFiscal, IvaDiscriminado, UtilizaImpuestos, SolicitaCUIT, LetraFiscal) VALUES (1, 'Consumidor Final', 0, 1, 0, 'B');
INSERT INTO CategoriasFiscales (IdCategoriaFiscal, NombreCategoriaFiscal, IvaDiscriminado, UtilizaImpuestos, SolicitaCUIT, LetraFiscal) VALUES (2, 'Responsable Inscripto', 1, 1, 1, 'A');
INSERT INTO Provincias (IdProvincia, NombreProvincia) VALUES ('S', 'Santa Fe');
INSERT INTO Localidades (IdLocalidad, NombreLocalidad, IdProvincia, CodigoPostal) VALUES (1, 'Rosario', 'S', '2000');
INSERT INTO EstadosCiviles (IdEstadoCivil, NombreEstadoCivil) VALUES (1, 'Soltero/a');
INSERT INTO Nacionalidades (IdNacionalidad, NombreNacionalidad) VALUES (1, 'Argentina');
INSERT INTO Categorias (IdCategoria, NombreCategoria, FirmaMandato, AdquiereAcciones, AdquiereCamas, PideConyuge, TPFisicaDatosAdicionales, PideEmbarcacion, PagaExpensas, PagaAlquiler,
  ImporteGastosAdmin, DescuentoRecargo, PerteneceAlComplejo, NivelAutorizacion) VALUES (1, 'SOCIO', 1, 'S', 'S', 0, 0, 'S', 1, 1, 0, 0, 0, 0);
INSERT INTO Categorias (IdCategoria, NombreCategoria, FirmaMandato, AdquiereAcciones, AdquiereCamas, PideConyuge, TPFisicaDatosAdicionales, PideEmbarcacion, PagaExpensas, PagaAlquiler,
  ImporteGastosAdmin, DescuentoRecargo, PerteneceAlComplejo, NivelAutorizacion) VALUES (2, 'CAMA', 1, 'N', 'S', 0, 0, 'S', 1, 1, 0, 0, 0, 0);
INSERT INTO Naves (IdNave, CodigoNave, NombreNave) VALUES (1, 'N1', 'Nave 1');
INSERT INTO AreasComunes (IdAreaComun, NombreAreaComun, IdNave, Nave) VALUES ('NAVE1', 'Nave 1', 1, 1);
INSERT INTO CategoriasCamas (IdCategoriaCama, NombreCategoriaCama, NombreCategoria, ImporteAlquiler, Color, Largo, ImporteExpensas, ImporteGastosAdmin, ImporteGastosIntermAlq, PorcDescAlquiler)
  VALUES (1, 'General', 'General', 0, 0, 7, 0, 0, 0, 0);
INSERT INTO CategoriasEmbarcaciones (IdCategoriaEmbarcacion, NombreCategoriaEmbarcacion, ImporteGastosAdmin, ImporteExpensas, ImporteAlquiler, ImporteGastosIntermAlq)
  VALUES (1, 'A DEFINIR', 0, 0, 0, 0);
INSERT INTO MarcasEmbarcaciones (IdMarcaEmbarcacion, NombreMarcaEmbarcacion) VALUES (1, 'A DEFINIR');
INSERT INTO ModelosEmbarcaciones (IdModeloEmbarcacion, NombreModeloEmbarcacion, IdMarcaEmbarcacion) VALUES (1, 'A DEFINIR', 1);
INSERT INTO MarcasMotores (IdMarcaMotor, NombreMarcaMotor) VALUES (1, 'A DEFINIR');
INSERT INTO ModelosMotores (IdModeloMotor, NombreModeloMotor, IdMarcaMotor) VALUES (1, 'A DEFINIR', 1);
INSERT INTO TiposMotores (IdTipoMotor, NombreTipoMotor, DescripcionTipoMotor) VALUES (999, 'A DEFINIR', 'A DEFINIR');
INSERT INTO TiposCombustibles (IdTipoCombustible, DescripcionTipoCombustible) VALUES (1, 'A DEFINIR');
INSERT INTO TiposMatriculas (IdTipoMatricula, NombreTipoMatricula, TieneNumeros) VALUES (1, 'A DEFINIR', 0);
INSERT INTO Destinos (IdDestino, NombreDestino, EsLibre) VALUES (1, 'Libre', 1);
INSERT INTO EstadosTurnos (IdEstadoTurno, NombreEstadoTurno, Finalizado) VALUES (1, 'Pendiente', 0);
INSERT INTO EstadosTurnos (IdEstadoTurno, NombreEstadoTurno, Finalizado) VALUES (2, 'Finalizado', 1);
INSERT INTO Monedas (IdMoneda, NombreMoneda, FactorConversion) VALUES (1, 'Pesos', 1);
INSERT INTO Monedas (IdMoneda, NombreMoneda, FactorConversion) VALUES (2, 'Dólares', 1);
INSERT INTO VentasFormasPago (IdFormasPago, NombreFormasPago, Dias, Tipo) VALUES (1, 'Contado', 0, 'VENTAS');
INSERT INTO VentasFormasPago (IdFormasPago, NombreFormasPago, Dias, Tipo) VALUES (2, 'Cuenta Corriente', 30, 'VENTAS');
INSERT INTO CajasNombres (IdCaja, NombreCaja) VALUES (1, 'Caja');
CREATE TABLE CategoriasFiscalesConfiguraciones (IdCategoriaFiscalCliente int NOT NULL, IdCategoriaFiscalEmpresa varchar(10) NOT NULL, LetraFiscal varchar(1) NOT NULL);
INSERT INTO CategoriasFiscalesConfiguraciones (IdCategoriaFiscalCliente, IdCategoriaFiscalEmpresa, LetraFiscal) VALUES (1, '2', 'B');
INSERT INTO CategoriasFiscalesConfiguraciones (IdCategoriaFiscalCliente, IdCategoriaFiscalEmpresa, LetraFiscal) VALUES (2, '2', 'A');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CATEGORIAFISCALEMPRESA', 'Categoría fiscal de la empresa', '2');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'TIPODOCUMENTOCLIENTE', 'Tipo de documento por defecto de los clientes', 'DNI');
INSERT INTO CategoriasAcciones (IdCategoriaAccion, NombreCategoriaAccion, Pies, CoeficienteDistribucionExpensas) VALUES (1, 'General', 7, 1);
INSERT INTO TiposImpuestos (IdTipoImpuesto, NombreTipoImpuesto) VALUES ('ResponsableInscripto', 'IVA Responsable Inscripto');
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, UtilizaImpuestos, GrabaLibro, EsComercial, EsPreElectronico, LetrasHabilitadas, ActualizaCtaCte)
  VALUES ('FACTCARGOS', 'Factura de cargos', 1, 1, 1, 0, 'A,B', 1);
INSERT INTO Impresoras (IdImpresora, IdSucursal, NombrePC, IdTipoComprobante, CentroEmisor) VALUES (1, 1, NULL, 'FACTCARGOS', 1);
INSERT INTO Productos (IdProducto, NombreProducto, Alicuota) VALUES ('EXPENSAS', 'Expensas', 21);
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'MODULOCUENTACORRIENTECLIENTES', 'Cuenta corriente de clientes', 'True');
-- The settlement's charges are invoiced with the kinds and concepts of the charges' parameters (their defaults).
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, UtilizaImpuestos, GrabaLibro, EsComercial, EsPreElectronico, LetrasHabilitadas, ActualizaCtaCte)
  VALUES ('FACT-CYO', 'Factura de expensas', 1, 1, 1, 0, 'A,B', 1);
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, UtilizaImpuestos, GrabaLibro, EsComercial, EsPreElectronico, LetrasHabilitadas, ActualizaCtaCte)
  VALUES ('ePRE-FACT', 'Factura de alquiler', 1, 1, 1, 0, 'A,B', 1);
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, UtilizaImpuestos, GrabaLibro, EsComercial, EsPreElectronico, LetrasHabilitadas, ActualizaCtaCte)
  VALUES ('FACT-INV', 'Factura a inversionistas', 1, 1, 1, 0, 'A,B', 1);
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, UtilizaImpuestos, GrabaLibro, EsComercial, EsPreElectronico, LetrasHabilitadas, ActualizaCtaCte)
  VALUES ('LIQUIDO', 'Liquidación a inversionistas', 0, 0, 0, 0, 'X', 1);
INSERT INTO Impresoras (IdImpresora, IdSucursal, NombrePC, IdTipoComprobante, CentroEmisor) VALUES (2, 1, NULL, 'FACT-CYO', 1);
INSERT INTO Impresoras (IdImpresora, IdSucursal, NombrePC, IdTipoComprobante, CentroEmisor) VALUES (3, 1, NULL, 'ePRE-FACT', 1);
INSERT INTO Impresoras (IdImpresora, IdSucursal, NombrePC, IdTipoComprobante, CentroEmisor) VALUES (4, 1, NULL, 'FACT-INV', 1);
INSERT INTO Impresoras (IdImpresora, IdSucursal, NombrePC, IdTipoComprobante, CentroEmisor) VALUES (5, 1, NULL, 'LIQUIDO', 1);
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSINVERSIONISTASTIPOCOMPROBANTE', 'Tipo de comprobante de los cargos de inversionistas', 'FACT-INV');
-- The forms of payment of the charges' invoices (the parameters screen offers those of sales): current account.
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSEXPENSASFORMAPAGO', 'Forma de pago de las facturas de expensas', '2');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSALQUILERESFORMAPAGO', 'Forma de pago de las facturas de alquileres', '2');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSINVERSIONISTASFORMAPAGO', 'Forma de pago de las facturas a inversionistas', '2');
INSERT INTO Productos (IdProducto, NombreProducto, Alicuota) VALUES ('EXPENSAS_ADICIONAL_ESLORA', 'Expensas adicional eslora', 21);
INSERT INTO Productos (IdProducto, NombreProducto, Alicuota) VALUES ('EXPENSAS_ADICIONAL_ALTURA_TOTAL', 'Expensas adicional altura total', 21);
INSERT INTO Productos (IdProducto, NombreProducto, Alicuota) VALUES ('EXPENSAS_SERVICIOS', 'Servicios', 21);
INSERT INTO Productos (IdProducto, NombreProducto, Alicuota) VALUES ('GTOS_ADMIN_EXPENSAS_SECO', 'Gastos administrativos', 21);
INSERT INTO Productos (IdProducto, NombreProducto, Alicuota) VALUES ('UTI_AMARRE', 'Alquiler de amarre', 21);
INSERT INTO Productos (IdProducto, NombreProducto, Alicuota) VALUES ('LIQUIDO', 'Líquido a inversionistas', 0);
-- The products of the charges' concepts (the parameters screen shows and saves these codes), the ones shipped above.
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSCNPTEIMPORTEEXPENSAS', 'Producto de las expensas', 'EXPENSAS');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSCNPTEIMPORTEEXPENSASADICIONALESLORA', 'Producto del adicional por eslora de las expensas', 'EXPENSAS_ADICIONAL_ESLORA');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSCNPTEIMPORTEEXPENSASADICIONALALTURATOTAL', 'Producto del adicional por altura total de las expensas', 'EXPENSAS_ADICIONAL_ALTURA_TOTAL');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSCNPTEIMPORTEGASTOSADMINISTRATIVOS', 'Producto de los gastos administrativos de las expensas', 'GTOS_ADMIN_EXPENSAS_SECO');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSCNPTEIMPORTESERVICIOS', 'Producto de los servicios de las expensas', 'EXPENSAS_SERVICIOS');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSCNPTAIMPORTEALQUILER', 'Producto del alquiler', 'UTI_AMARRE');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSCNPTAIMPORTEEXPENSASADICIONALESLORA', 'Producto del adicional por eslora del alquiler', 'UTI_AMARRE');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSCNPTAIMPORTEEXPENSASADICIONALALTURATOTAL', 'Producto del adicional por altura total del alquiler', 'UTI_AMARRE');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CARGOSCNPTAIMPORTELIQUIDO', 'Producto del líquido a inversionistas', 'LIQUIDO');

-- Parameters the client and boat screens read at load.
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'MODULOCONTABILIDAD', 'Módulo de contabilidad', 'False');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'DIASVALIDEZPRESUPUESTO', 'Días de validez de un presupuesto, que el comprobante impreso muestra', '30');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'PRODUCTOUTILIZACANTIDADESENTERAS', 'Los productos se venden en cantidades enteras (el comprobante impreso las muestra sin decimales)', 'True');
UPDATE Sucursales SET IdLocalidad = 1 WHERE IdSucursal = 1;
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'CODIGOPOSTALCLIENTEDEFAULT', 'Localidad de los clientes nuevos', '1');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'RESERVASALDOMINIMOSEMAFORO', 'Saldo mínimo de la luz de deuda de las reservas', '50');

-- Menu rows of the CysaBex program (Brivitia.CysaBex.Win): one per screen that nothing else opens, under the main window's
-- ribbon tabs (the Id of a top row is the key of a tab its designer holds), granted to the role ADMIN.
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Administracion', 'Administración', 'Administración', 1, 0, 1, 1, NULL, 100, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ClientesABM', 'Clientes', 'Clientes', 1, 0, 1, 1, 'Administracion', 101, 'Brivitia.CysaBex.Win', 'ClientesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.EmbarcacionesABM', 'Embarcaciones', 'Embarcaciones', 1, 0, 1, 1, 'Administracion', 102, 'Brivitia.CysaBex.Win', 'EmbarcacionesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CamasABM', 'Camas', 'Camas', 1, 0, 1, 1, 'Administracion', 103, 'Brivitia.CysaBex.Win', 'CamasABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.AccionesABM', 'Acciones', 'Acciones', 1, 0, 1, 1, 'Administracion', 104, 'Brivitia.CysaBex.Win', 'AccionesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.EmbarcacionesClientes', 'Asociar Clientes a Embarcaciones', 'Asociar Clientes a Embarcaciones', 1, 0, 1, 1, 'Administracion', 105, 'Brivitia.CysaBex.Win', 'EmbarcacionesClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.NovedadesABM', 'Novedades', 'Novedades', 1, 0, 1, 1, 'Administracion', 106, 'Brivitia.CysaBex.Win', 'NovedadesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CRMNovedadesABM', 'Novedades CRM', 'Novedades CRM', 1, 0, 1, 1, 'Administracion', 107, 'Brivitia.CysaBex.Win', 'CRMNovedadesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ImpresionCredencial', 'Impresión de Credencial', 'Impresión de Credencial', 1, 0, 1, 1, 'Administracion', 108, 'Brivitia.CysaBex.Win', 'ImpresionCredencial');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ImpresionIdentificacionEmbarcacion', 'Impresión de Identificación de Embarcación', 'Impresión de Identificación de Embarcación', 1, 0, 1, 1, 'Administracion', 109, 'Brivitia.CysaBex.Win', 'ImpresionIdentificacionEmbarcacion');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ImportarEmbarcacionesExcel', 'Importar Embarcaciones desde Excel', 'Importar Embarcaciones desde Excel', 1, 0, 1, 1, 'Administracion', 110, 'Brivitia.CysaBex.Win', 'ImportarEmbarcacionesExcel');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ExportEmbarcacionePrefectura', 'Exportación de Embarcaciones para Prefectura', 'Exportación de Embarcaciones para Prefectura', 1, 0, 1, 1, 'Administracion', 111, 'Brivitia.CysaBex.Win', 'ExportEmbarcacionePrefectura');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Logistica', 'Logística', 'Logística', 1, 0, 1, 1, NULL, 200, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.RecepcionDeEmbarcaciones', 'Recepción de Embarcaciones', 'Recepción de Embarcaciones', 1, 0, 1, 1, 'Logistica', 201, 'Brivitia.CysaBex.Win', 'RecepcionDeEmbarcaciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.RetiroDeEmbarcaciones', 'Retiro de Embarcaciones', 'Retiro de Embarcaciones', 1, 0, 1, 1, 'Logistica', 202, 'Brivitia.CysaBex.Win', 'RetiroDeEmbarcaciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ReservasDeBotado', 'Reservas de Botado', 'Reservas de Botado', 1, 0, 1, 1, 'Logistica', 203, 'Brivitia.CysaBex.Win', 'ReservasDeBotado');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ReservasDeBotadoExpress', 'Reservas de Botado (Express)', 'Reservas de Botado (Express)', 1, 0, 1, 1, 'Logistica', 204, 'Brivitia.CysaBex.Win', 'ReservasDeBotadoExpress');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ReservasDeBotadoSeleccion', 'Reservas de Botado (Kiosco)', 'Reservas de Botado (Kiosco)', 1, 0, 1, 1, 'Logistica', 205, 'Brivitia.CysaBex.Win', 'ReservasDeBotadoSeleccion');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ReservasDeBotadoTactil', 'Reservas de Botado (Táctil)', 'Reservas de Botado (Táctil)', 1, 0, 1, 1, 'Logistica', 206, 'Brivitia.CysaBex.Win', 'ReservasDeBotadoTactil');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ConfirmarTurnoMovil', 'Confirmar Turno del Móvil', 'Confirmar Turno del Móvil', 1, 0, 1, 1, 'Logistica', 207, 'Brivitia.CysaBex.Win', 'ConfirmarTurnoMovil');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.Botado', 'Botado', 'Botado', 1, 0, 1, 1, 'Logistica', 208, 'Brivitia.CysaBex.Win', 'Botado');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.Izado', 'Izado', 'Izado', 1, 0, 1, 1, 'Logistica', 209, 'Brivitia.CysaBex.Win', 'Izado');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TableroPartidas', 'Tablero de Partidas', 'Tablero de Partidas', 1, 0, 1, 1, 'Logistica', 210, 'Brivitia.CysaBex.Win', 'TableroPartidas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TableroPartidasGral3', 'Tablero General de Partidas (3 naves)', 'Tablero General de Partidas (3 naves)', 1, 0, 1, 1, 'Logistica', 211, 'Brivitia.CysaBex.Win', 'TableroPartidasGral3');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TableroPartidasGral2', 'Tablero General de Partidas (2 naves)', 'Tablero General de Partidas (2 naves)', 1, 0, 1, 1, 'Logistica', 212, 'Brivitia.CysaBex.Win', 'TableroPartidasGral2');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TableroPartidasGral1', 'Tablero General de Partidas (1 nave)', 'Tablero General de Partidas (1 nave)', 1, 0, 1, 1, 'Logistica', 213, 'Brivitia.CysaBex.Win', 'TableroPartidasGral1');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.IngresoAlComplejo', 'Ingreso al Complejo', 'Ingreso al Complejo', 1, 0, 1, 1, 'Logistica', 214, 'Brivitia.CysaBex.Win', 'IngresoAlComplejo');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TurnosABM', 'Turnos', 'Turnos', 1, 0, 1, 1, 'Logistica', 215, 'Brivitia.CysaBex.Win', 'TurnosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.AsignacionDeServicios', 'Asignación de Servicios', 'Asignación de Servicios', 1, 0, 1, 1, 'Logistica', 216, 'Brivitia.CysaBex.Win', 'AsignacionDeServicios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CuentasCorrientes', 'Cuentas Corrientes Clientes', 'Cuentas Corrientes Clientes', 1, 0, 1, 1, NULL, 300, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.AdicionalesCamas', 'Asignación de Adicionales a Camas', 'Asignación de Adicionales a Camas', 1, 0, 1, 1, 'CuentasCorrientes', 301, 'Brivitia.CysaBex.Win', 'AdicionalesCamas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.AdicionalesClientes', 'Asignación de Adicionales a Clientes', 'Asignación de Adicionales a Clientes', 1, 0, 1, 1, 'CuentasCorrientes', 302, 'Brivitia.CysaBex.Win', 'AdicionalesClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ModificarImporteAdicional', 'Modificar Importe de Adicional', 'Modificar Importe de Adicional', 1, 0, 1, 1, 'CuentasCorrientes', 303, 'Brivitia.CysaBex.Win', 'ModificarImporteAdicional');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ModificarImporteAdicionalPorCliente', 'Modificar Importe de Adicional por Cliente', 'Modificar Importe de Adicional por Cliente', 1, 0, 1, 1, 'CuentasCorrientes', 304, 'Brivitia.CysaBex.Win', 'ModificarImporteAdicionalPorCliente');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GeneracionLiquidacion', 'Generar Liquidación de Cargos', 'Generar Liquidación de Cargos', 1, 0, 1, 1, 'CuentasCorrientes', 305, 'Brivitia.CysaBex.Win', 'GeneracionLiquidacion');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GeneracionLiquidacionPorCama', 'Liquidación de Expensas', 'Liquidación de Expensas', 1, 0, 1, 1, 'CuentasCorrientes', 306, 'Brivitia.CysaBex.Win', 'GeneracionLiquidacionPorCama');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GenerarFacturasDeCargos', 'Generar Facturas de Cargos', 'Generar Facturas de Cargos', 1, 0, 1, 1, 'CuentasCorrientes', 307, 'Brivitia.CysaBex.Win', 'GenerarFacturasDeCargos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GenerarFacturasDeCargosHistoricos', 'Generar Facturas de Cargos (Histórico)', 'Generar Facturas de Cargos (Histórico)', 1, 0, 1, 1, 'CuentasCorrientes', 308, 'Brivitia.CysaBex.Win', 'GenerarFacturasDeCargosHistoricos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ImpresionCargos', 'Impresión de Cargos', 'Impresión de Cargos', 1, 0, 1, 1, 'CuentasCorrientes', 309, 'Brivitia.CysaBex.Win', 'ImpresionCargos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ImpresionDeExpensas', 'Impresión de Expensas', 'Impresión de Expensas', 1, 0, 1, 1, 'CuentasCorrientes', 310, 'Brivitia.CysaBex.Win', 'ImpresionDeExpensas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Bancos', 'Bancos', 'Bancos', 1, 0, 1, 1, NULL, 400, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GenerarGananciasAInversionistas', 'Generar Ganancias a Inversionistas', 'Generar Ganancias a Inversionistas', 1, 0, 1, 1, 'Bancos', 401, 'Brivitia.CysaBex.Win', 'GenerarGananciasAInversionistas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GenerarGananciasPropietarios', 'Generar Ganancias a Propietarios', 'Generar Ganancias a Propietarios', 1, 0, 1, 1, 'Bancos', 402, 'Brivitia.CysaBex.Win', 'GenerarGananciasPropietarios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GenerarPagosAInversionistas', 'Generar Archivos de Pagos a Inversionistas', 'Generar Archivos de Pagos a Inversionistas', 1, 0, 1, 1, 'Bancos', 403, 'Brivitia.CysaBex.Win', 'GenerarPagosAInversionistas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.RecepPagoAInversionistas', 'Leer Archivo de Respuesta de Pago a Inversionistas', 'Leer Archivo de Respuesta de Pago a Inversionistas', 1, 0, 1, 1, 'Bancos', 404, 'Brivitia.CysaBex.Win', 'RecepPagoAInversionistas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Estadisticas', 'Estadísticas', 'Estadísticas', 1, 0, 1, 1, NULL, 500, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfAcciones', 'Informe de Acciones', 'Informe de Acciones', 1, 0, 1, 1, 'Estadisticas', 501, 'Brivitia.CysaBex.Win', 'InfAcciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfAuditoEmbarcacionesClientes', 'Informe de Auditoría Embarcaciones-Clientes', 'Informe de Auditoría Embarcaciones-Clientes', 1, 0, 1, 1, 'Estadisticas', 502, 'Brivitia.CysaBex.Win', 'InfAuditoEmbarcacionesClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfAuditoriaClientes', 'Informe de Auditoría Clientes', 'Informe de Auditoría Clientes', 1, 0, 1, 1, 'Estadisticas', 503, 'Brivitia.CysaBex.Win', 'InfAuditoriaClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfAuditoriaEmbarcaciones', 'Informe de Auditoría Embarcaciones', 'Informe de Auditoría Embarcaciones', 1, 0, 1, 1, 'Estadisticas', 504, 'Brivitia.CysaBex.Win', 'InfAuditoriaEmbarcaciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfClientes', 'Informe de Clientes', 'Informe de Clientes', 1, 0, 1, 1, 'Estadisticas', 505, 'Brivitia.CysaBex.Win', 'InfClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfEmbarcaciones', 'Informe de Embarcaciones', 'Informe de Embarcaciones', 1, 0, 1, 1, 'Estadisticas', 506, 'Brivitia.CysaBex.Win', 'InfEmbarcaciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfEmbarcacionesEnGuarderia', 'Informe de Embarcaciones en Guardería', 'Informe de Embarcaciones en Guardería', 1, 0, 1, 1, 'Estadisticas', 507, 'Brivitia.CysaBex.Win', 'InfEmbarcacionesEnGuarderia');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfEmbarcacionesYClientes', 'Informe de Embarcaciones y Clientes', 'Informe de Embarcaciones y Clientes', 1, 0, 1, 1, 'Estadisticas', 508, 'Brivitia.CysaBex.Win', 'InfEmbarcacionesYClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfReservas', 'Informe de Reservas', 'Informe de Reservas', 1, 0, 1, 1, 'Estadisticas', 509, 'Brivitia.CysaBex.Win', 'InfReservas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfServicios', 'Informe de Servicios', 'Informe de Servicios', 1, 0, 1, 1, 'Estadisticas', 510, 'Brivitia.CysaBex.Win', 'InfServicios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfTurnosCalendarios', 'Informe de Turnos', 'Informe de Turnos', 1, 0, 1, 1, 'Estadisticas', 511, 'Brivitia.CysaBex.Win', 'InfTurnosCalendarios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfVencimientoDocumentacion', 'Informe de Vencimiento de Documentación', 'Informe de Vencimiento de Documentación', 1, 0, 1, 1, 'Estadisticas', 512, 'Brivitia.CysaBex.Win', 'InfVencimientoDocumentacion');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CamasEstadosGrafico', 'Gráfico de Estados de Camas', 'Gráfico de Estados de Camas', 1, 0, 1, 1, 'Estadisticas', 513, 'Brivitia.CysaBex.Win', 'CamasEstadosGrafico');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.EmbarcacionesEstadosGrafico', 'Estados de Embarcaciones', 'Estados de Embarcaciones', 1, 0, 1, 1, 'Estadisticas', 514, 'Brivitia.CysaBex.Win', 'EmbarcacionesEstadosGrafico');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.EstadBotadoGrafico', 'Estadística de Botados', 'Estadística de Botados', 1, 0, 1, 1, 'Estadisticas', 515, 'Brivitia.CysaBex.Win', 'EstadBotadoGrafico');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Configuracion', 'Configuración', 'Configuración', 1, 0, 1, 1, NULL, 600, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.AdicionalesLiquidacionABM', 'Adicionales', 'Adicionales', 1, 0, 1, 1, 'Configuracion', 601, 'Brivitia.CysaBex.Win', 'AdicionalesLiquidacionABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CondicionesGananciasABM', 'Condiciones de Ganancias', 'Condiciones de Ganancias', 1, 0, 1, 1, 'Configuracion', 602, 'Brivitia.CysaBex.Win', 'CondicionesGananciasABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CondicionesIngresosBrutosABM', 'Condiciones de Ingresos Brutos', 'Condiciones de Ingresos Brutos', 1, 0, 1, 1, 'Configuracion', 603, 'Brivitia.CysaBex.Win', 'CondicionesIngresosBrutosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.MotivosRetirosABM', 'Motivos de Retiros', 'Motivos de Retiros', 1, 0, 1, 1, 'Configuracion', 604, 'Brivitia.CysaBex.Win', 'MotivosRetirosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.NovedadesEstadosABM', 'Estados de Novedades', 'Estados de Novedades', 1, 0, 1, 1, 'Configuracion', 605, 'Brivitia.CysaBex.Win', 'NovedadesEstadosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ServiciosEmbarcacionesABM', 'Servicios de Embarcaciones', 'Servicios de Embarcaciones', 1, 0, 1, 1, 'Configuracion', 606, 'Brivitia.CysaBex.Win', 'ServiciosEmbarcacionesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TiposCombustiblesABM', 'Combustibles', 'Combustibles', 1, 0, 1, 1, 'Configuracion', 607, 'Brivitia.CysaBex.Win', 'TiposCombustiblesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TiposVencimientosEmbarcacionesDetalle', 'Tipos de Vencimientos de Embarcaciones', 'Tipos de Vencimientos de Embarcaciones', 1, 0, 1, 1, 'Configuracion', 608, 'Brivitia.CysaBex.Win', 'TiposVencimientosEmbarcacionesDetalle');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CRMTiposNovedadesABM', 'Tipos de Novedades CRM', 'Tipos de Novedades CRM', 1, 0, 1, 1, 'Configuracion', 609, 'Brivitia.CysaBex.Win', 'CRMTiposNovedadesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ParametrosAplicacion', 'Parámetros Adicionales', 'Parámetros Adicionales', 1, 0, 1, 1, 'Configuracion', 610, 'Brivitia.CysaBex.Win', 'ParametrosAplicacion');
-- Permissions that the client detail screen asks for (not menu entries).
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Clientes-ImprimirCredencial', 'Imprimir Credencial', 'Imprimir la credencial del cliente', 0, 0, 1, 1, NULL, 900, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Clientes-NivelAutorizacion', 'Nivel de Autorización', 'Ver el nivel de autorización del cliente', 0, 0, 1, 1, NULL, 901, NULL, NULL);
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Administracion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ClientesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.EmbarcacionesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CamasABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.AccionesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.EmbarcacionesClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.NovedadesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CRMNovedadesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ImpresionCredencial');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ImpresionIdentificacionEmbarcacion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ImportarEmbarcacionesExcel');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ExportEmbarcacionePrefectura');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Logistica');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.RecepcionDeEmbarcaciones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.RetiroDeEmbarcaciones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ReservasDeBotado');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ReservasDeBotadoExpress');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ReservasDeBotadoSeleccion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ReservasDeBotadoTactil');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ConfirmarTurnoMovil');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.Botado');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.Izado');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TableroPartidas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TableroPartidasGral3');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TableroPartidasGral2');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TableroPartidasGral1');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.IngresoAlComplejo');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TurnosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.AsignacionDeServicios');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CuentasCorrientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.AdicionalesCamas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.AdicionalesClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ModificarImporteAdicional');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ModificarImporteAdicionalPorCliente');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GeneracionLiquidacion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GeneracionLiquidacionPorCama');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GenerarFacturasDeCargos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GenerarFacturasDeCargosHistoricos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ImpresionCargos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ImpresionDeExpensas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Bancos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GenerarGananciasAInversionistas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GenerarGananciasPropietarios');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GenerarPagosAInversionistas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.RecepPagoAInversionistas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Estadisticas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfAcciones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfAuditoEmbarcacionesClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfAuditoriaClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfAuditoriaEmbarcaciones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfEmbarcaciones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfEmbarcacionesEnGuarderia');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfEmbarcacionesYClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfReservas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfServicios');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfTurnosCalendarios');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfVencimientoDocumentacion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CamasEstadosGrafico');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.EmbarcacionesEstadosGrafico');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.EstadBotadoGrafico');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Configuracion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.AdicionalesLiquidacionABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CondicionesGananciasABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CondicionesIngresosBrutosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.MotivosRetirosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.NovedadesEstadosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ServiciosEmbarcacionesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TiposCombustiblesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TiposVencimientosEmbarcacionesDetalle');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CRMTiposNovedadesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ParametrosAplicacion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Clientes-ImprimirCredencial');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Clientes-NivelAutorizacion');

-- Columns that CysaBex's bank files and reports read and the tables above lack: the Banco Macro VAT condition of a tax category (the
-- investors' beneficiaries file); a client's second address line (the boats-in-storage report), with its audit and settlement copies.
ALTER TABLE CategoriasFiscales ADD IdCondicionIVAMacro int NULL;
ALTER TABLE Clientes ADD DireccionAdicional varchar(100) NULL;
ALTER TABLE AuditoriaClientes ADD DireccionAdicional varchar(100) NULL;
ALTER TABLE LiquidacionesClientes ADD DireccionAdicional varchar(100) NULL;
-- The purchases' headers, whose net amounts the expense statements per rack share out over the concepts' lines.
CREATE TABLE Compras (IdSucursal int NOT NULL, IdTipoComprobante varchar(10) NOT NULL, Letra varchar(1) NOT NULL, CentroEmisor int NOT NULL, NumeroComprobante bigint NOT NULL,
  IdProveedor bigint NOT NULL, Fecha datetime NULL, Neto105 decimal(18,2) NOT NULL DEFAULT 0, Neto210 decimal(18,2) NOT NULL DEFAULT 0, Neto270 decimal(18,2) NOT NULL DEFAULT 0,
  NetoNoGravado decimal(18,2) NOT NULL DEFAULT 0, ImporteTotal decimal(18,2) NOT NULL DEFAULT 0);
-- The concepts' expense group (A, B, C: the statement's columns) and whether the statement prints the purchases' lines; a purchase line's product text.
ALTER TABLE Conceptos ADD GrupoGastos varchar(1) NULL;
ALTER TABLE ComprasProductos ADD NombreProducto varchar(200) NULL;

-- CysaBex menu rows that the block above does not hold: the menu command that mails the document-expiry
-- notices (CmdEnvioMasivoDocumentosAVencer, an IComandoMenu that BasePrincipal2 runs instead of showing it).
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CmdEnvioMasivoDocumentosAVencer', 'Envío Masivo de Documentos a Vencer', 'Envío Masivo de Documentos a Vencer', 1, 0, 1, 1, 'Administracion', 112, 'Brivitia.CysaBex.Win', 'CmdEnvioMasivoDocumentosAVencer');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CmdEnvioMasivoDocumentosAVencer');

-- The voucher kinds' print layouts per letter (the charges' print reads RECUPERO/X; none is shipped, so the embedded
-- layout is used).
CREATE TABLE TiposComprobantesLetras (IdTipoComprobante varchar(10) NOT NULL, Letra varchar(1) NOT NULL, ArchivoAImprimir varchar(100) NULL, ArchivoAImprimirEmbebido bit NOT NULL DEFAULT 0);

-- The voucher kinds' sign over amounts and their group, that the settlement screen reads to total the period's rent receipts.
ALTER TABLE TiposComprobantes ADD CoeficienteValores int NOT NULL DEFAULT 1;
ALTER TABLE TiposComprobantes ADD Grupo varchar(100) NULL;
-- The clients' states (a new client is 1, pending entry); the clients' audit report names each audit row's state.
CREATE TABLE EstadosClientes (IdEstadoCliente int NOT NULL PRIMARY KEY, NombreEstadoCliente varchar(50) NOT NULL);
INSERT INTO EstadosClientes (IdEstadoCliente, NombreEstadoCliente) VALUES (1, 'Pendiente Ingreso');
-- The investors' payments read back from the bank's reply (RecepPagoAInversionistas): the receipt type the parameter
-- names is a receipt whose amount cap is negative (it pays out), posted to one of the company's bank accounts.
ALTER TABLE TiposComprobantes ADD ImporteTope decimal(18,2) NOT NULL DEFAULT 0;
ALTER TABLE TiposComprobantes ADD ComprobantesAsociados varchar(200) NULL;
INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, UtilizaImpuestos, GrabaLibro, EsComercial, EsPreElectronico, LetrasHabilitadas, ActualizaCtaCte, EsRecibo, ImporteTope, ComprobantesAsociados)
  VALUES ('PAGO-INV', 'Pago a inversionistas', 0, 0, 0, 0, 'X', 1, 1, -1, 'LIQUIDO');
INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'COMPROBANTEPAGOINVERSIONISTAS', 'Comprobante de pago a inversionistas', 'PAGO-INV');
CREATE TABLE CuentasBancarias (IdCuentaBancaria int NOT NULL PRIMARY KEY, NombreCuenta varchar(100) NOT NULL, CodigoCuenta varchar(30) NULL, IdCuentaBancariaClase int NULL,
  IdMoneda int NULL, IdBanco int NULL, Chequera bit NOT NULL DEFAULT 0, SucursalBanco int NULL, IdLocalidad int NULL, Saldo decimal(18,2) NOT NULL DEFAULT 0,
  SaldoConfirmado decimal(18,2) NOT NULL DEFAULT 0);
INSERT INTO CuentasBancarias (IdCuentaBancaria, NombreCuenta, CodigoCuenta) VALUES (1, 'Cuenta corriente Banco Macro', '1');
