''' <summary>
''' Carries one configuration setting as four strings (key, description, value and category). It
''' also defines the key list in Parametros and the choices for the charge-calculation setting. The
''' class is marked Serializable, not DataContract, so serializers that honor that attribute work on
''' its private fields, and renaming a field changes the serialized form. Every value is text
''' whatever its key, so a numeric, date or yes/no setting must be converted where it is read.
''' </summary>
<Serializable()> _
Public Class Parametro
    Inherits Entidad


#Region "Constructores"

    ''' <summary>
    ''' Empty constructor, so all four strings stay Nothing until they are assigned.
    ''' </summary>
    Sub New()
    End Sub

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Plain string with no check against Parametros. The setter accepts any text, including
    ''' Nothing.
    ''' </summary>
    Private _idParametro As String
    Property IdParametro() As String
        Get
            Return _idParametro
        End Get
        Set(ByVal value As String)
            _idParametro = value
        End Set
    End Property

    Private _descripcionParametro As String
    Property DescripcionParametro() As String
        Get
            Return _descripcionParametro
        End Get
        Set(ByVal value As String)
            _descripcionParametro = value
        End Set
    End Property

    ''' <summary>
    ''' Value of the setting as text, whatever its kind. It is Nothing until set, since the field
    ''' has no initializer.
    ''' </summary>
    Private _valorParametro As String
    Property ValorParametro() As String
        Get
            Return _valorParametro
        End Get
        Set(ByVal value As String)
            _valorParametro = value
        End Set
    End Property

    ''' <summary>
    ''' Free-text grouping label, not tied in this class to the order or names in Parametros.
    ''' </summary>
    Private _categoriaParametro As String
    Property CategoriaParametro() As String
        Get
            Return _categoriaParametro
        End Get
        Set(ByVal value As String)
            _categoriaParametro = value
        End Set
    End Property

#End Region

#Region "Enumeraciones"

    ''' <summary>
    ''' Members have no explicit values, so each takes its position counting from zero: CUITEMPRESA
    ''' is 0, SUELDOS_DOMICILIO_EMPRESA is 1, and so on. Inserting or reordering a member renumbers
    ''' every later one. That matters to any code that stores or compares the numeric value, so new
    ''' keys belong at the end.
    ''' </summary>
    ''' <summary>What the charges are calculated by (parameter CargosCalcularPor), stored by name.</summary>
    Public Enum CargosCalcularPor
        ''' <summary>
        ''' ACCION is 0 and CAMA is 1, from declaration order.
        ''' </summary>
        ACCION
        CAMA
    End Enum

    ''' <summary>
    ''' Holds 196 keys, from CUITEMPRESA 0 to RutaComprobantesElectronicos 195. Names mix upper case
    ''' and mixed case. Visual Basic compares identifiers without regard to case, so a new key
    ''' cannot differ from an existing one by case alone, yet ToString still returns the spelling as
    ''' declared.
    ''' </summary>
    Enum Parametros
        CUITEMPRESA
        SUELDOS_DOMICILIO_EMPRESA
        FACTELECTSINCRONICA
        MODULOFACTURACIONELECTRONICA
        MAILSERVIDOR
        MAILDIRECCION
        MAILUSUARIO
        MAILPASSWORD
        MAILPUERTOSALIDA
        UBICACIONTICKETACCESOFE
        RUTACERTIFICADOFE
        UBICACIONSOLICITUDTICKETINGRESOFE
        URLWSAA
        CLAVETICKETACCESOFE
        URLWSFE
        URLWSBFE
        UBICACIONPDFSFE
        NOMBREFANTASIA
        INGRESOSBRUTOS
        FECHAINICIOACTIVIDADES
        ''' <summary>
        ''' The name contains Ñ, so any text built by hand to match this key's name must use that
        ''' letter and not N.
        ''' </summary>
        TAMAÑOMAXIMOIMAGENES
        FACTURACIONSOLICITACOMPROBANTE
        DIRECCIONWEBEMPRESA
        COMPRASSINPRODUCTOS
        CTACAJAMOVCHEQUES
        CLIENTETIENESUCURSALASOC
        RECIBOUTILIZADESCUENTORECARGO
        CATEGORIAFISCALEMPRESA
        MODULOCUENTACORRIENTECLIENTES
        MODULOCAJA
        CTACAJAVENTAS
        CTACAJAVENTASACUMULA
        FACTURACIONMANTIENECLIENTE
        FACTURACIONMANTIENECOMPROBANTE
        CTACAJAPAGO
        RETIENEGANANCIAS
        CTABANCOTRANSFBANCARIA
        CTABANCOACREDTARJETA
        CTABANCOPAGO
        MODULOBANCO
        CTACAJATRANSFBANCARIA
        CALCULOCOMISIONVENDEDOR
        MODULOCONTABILIDAD
        ACTUALIZACOSTOYPRECIOVENTA
        PRECIOSUNIFICAR
        VENCIMIENTOSISTEMA
        NOMBREEMPRESA
        DIASAVISOVENCIMIENTOSISTEMA
        MODULOFICHAS
        PRODUCTOUTILIZACODIGODEBARRAS
        PRECIOCONIVA
        IMPORTARPRODUCTOSGENERAHISTORIALPRECIOS
        FACTURACIONIGNORARPCDECAJA
        COMPRASIGNORARPCDECAJA
        RECIBOIGNORARPCDECAJA
        PAGOIGNORARPCDECAJA
        FACTURACIONTICKETINCLUYERECARGOGENERAL
        FACTURACIONPRESUPUESTOINCLUYERECARGOGENERAL
        COMPRASVALORREDONDEO
        COMPRASDECIMALESENTOTALES
        COMPRASDECIMALESENITEMS
        PEDIDOSFACTURARAUTOMATICO
        PEDIDOSPROVFACTURARAUTOMATICO
        FACTURACIONINVOCARINVOCADOR
        MODULOCUENTACORRIENTEPROVEEDORES
        CTACAJARECIBOS
        UNIFICALIBROSDEBANCO
        CONTRAMOVIMIENTOENVIORECEPCIONSUCURSAL
        DESCUENTOMAXIMO
        PEDIDOSVISUALIZA
        RETIENEIIBB
        CTACAJADEPOSITOTARJETAS
        CTACAJACOMPRAS
        RECIBOAPLICASALDOENPESOS
        PRODUCTOUTILIZAEMBALAJEARRIBA
        VISUALIZAPAGOAPROVEEDOR
        FACTURACIONREMITOTRANSPUTILIZALOTE
        UTILIZABONOSFISCALESELECTRONICOS
        FACTURACIONPERMITECANTIDADNEGATIVA
        DESCRIPCIONADICIONALEMPRESA
        FACTURACIONREMITOTRANSPCALCULABULTOS
        PERMITEPAGOSINAPLICARCOMPROBANTES
        CTACTECLIENTESSEPARAR
        PAGOIMPRIMESALDO
        CTACTECLIENTESPRIORIZARNCSYANTICIPOS
        CAJAMOSTRARNCINDIVIDUAL
        CONSULTARPRECIOSCONEMBALAJE
        CTACTEPROVEEDORESSEPARAR
        FACTURACIONAVISAPRODUCTOSENCERO
        FACTURACIONIGNORARULTIMODIGITOCB
        MAILREQUIERESSL
        MAILREQUIEREAUTENTICACION
        FACTURACIONGRABALIBRONOFUERZACONSFINAL
        PEDIDOSPROVCONPRODUCTOSENCERO
        NROESTABLECIMIENTOVISA
        NROCOMERCIOMASTER
        ''' <summary>
        ''' First mixed-case key, value 96. ToString yields ModuloExpensas as written, not in upper
        ''' case.
        ''' </summary>
        ModuloExpensas
        VersionDB
        TareasPorUsuario
        TraeDatosCuandoIngresa
        CodigoAutorizaWS
        TipoDocumentoCliente
        TipoDocumentoProveedor
        ReservaTiempoAntesDeVencer
        ReservaTiempoEntreSalidas
        ReservaTiempoSumadoAVencida
        ReservaTiempoAvisoSinRetorno
        EmbarcacionesAlMenosUnTitular
        MaximoTamanioFoto
        CodigoPostalClienteDefault
        SucursalBancoPagoAInversionistas
        CuentaPagoAInversionistas
        IdentificacionFirmanteMacro
        ReservaPermiteTimonelSinCarnet
        ValorExpensasDeAccionInversionista
        ReservaSemaforoAmarillo
        DiaCorteExpensas
        DiasExencionExpensas
        VisualizarComprobanteVentaAsumeImpresion
        ComprobantePagoInversionistas
        ''' <summary>
        ''' Value 120. Inside Parametro the bare name CargosCalcularPor means the nested enum above,
        ''' so this key has to be written Parametros.CargosCalcularPor.
        ''' </summary>
        CargosCalcularPor
        CargosMailCopiaOcultaFacturaCargos
        PermiteCambiarEstadoCama
        CamasClienteParaSinPosesion
        TableroDePartidasCantidadBotados
        ''' <summary>
        ''' The BCOLOR group has five keys, ending with TITULOVENTANAS. The FCOLOR group that
        ''' follows has four keys and no TITULOVENTANAS entry.
        ''' </summary>
        TABLERODEPARTIDASBCOLORBOTADAS
        TABLERODEPARTIDASBCOLORENPROCESO
        TABLERODEPARTIDASBCOLORPENDIENTES
        TABLERODEPARTIDASBCOLORTITULONAVES
        TABLERODEPARTIDASBCOLORTITULOVENTANAS
        TABLERODEPARTIDASFCOLORBOTADAS
        TABLERODEPARTIDASFCOLORENPROCESO
        TABLERODEPARTIDASFCOLORPENDIENTES
        TABLERODEPARTIDASFCOLORTITULONAVES
        ''' <summary>
        ''' The CARGOSCNPTE group has five keys and the CARGOSCNPTA group has three, with
        ''' CARGOSCNPTAIMPORTELIQUIDO placed later at value 155.
        ''' </summary>
        CARGOSCNPTEIMPORTEEXPENSAS
        CARGOSCNPTEIMPORTEEXPENSASADICIONALESLORA
        CARGOSCNPTEIMPORTEEXPENSASADICIONALALTURATOTAL
        CARGOSCNPTEIMPORTEGASTOSADMINISTRATIVOS
        CARGOSCNPTEIMPORTESERVICIOS
        CARGOSCNPTAIMPORTEALQUILER
        CARGOSCNPTAIMPORTEEXPENSASADICIONALESLORA
        CARGOSCNPTAIMPORTEEXPENSASADICIONALALTURATOTAL
        CARGOSEXPENSASTIPOCOMPROBANTE
        CARGOSALQUILERESTIPOCOMPROBANTE
        CARGOSEXPENSASFECHAFACTURA
        CARGOSALQUILERESFECHAFACTURA
        TiempoConfirmacionBotado
        ExpensasRegistraComprasPor
        RESERVASIMPRESIONOBSERVACIONESALPIE
        CARGOSEXPENSASPERIODOFACTURA
        CARGOSALQUILERESPERIODOFACTURA
        CARGOSGENERAITEMGASTOSADMINISTRATIVOSCERO
        CARGOSLIQUIDOTIPOCOMPROBANTE
        CARGOSLIQUIDOFECHAFACTURA
        CARGOSLIQUIDOPERIODOFACTURA
        CARGOSCNPTAIMPORTELIQUIDO
        DIASALERTAVENCIMIENTOCARNETTIMONEL
        DIASALERTAVENCIMIENTOELEMENTOSSEGURIDAD
        DIASALERTAVENCIMIENTOMATRICULATRAMITE
        DIASALERTAVENCIMIENTOPOLIZATRAMITE
        RESERVABOTADOSEMITECOMPROBANTE
        DIASALERTAVENCIMIENTOPERIODOCONTRATO
        NombreBaseEmbarcacionesFotos
        CARGOSLIQUIDAALQUILEREXPENSASSEPARADO
        CARGOSEXPENSASFORMAPAGO
        CARGOSALQUILERESFORMAPAGO
        CARGOSINVERSIONISTASFORMAPAGO
        EXPENSASPASAJEMOVIMIENTOTOMACOMPROBANTECOMPLETO
        RESERVASALDOMINIMOSEMAFORO
        RESERVACANTIDADDIASLLEGADA
        LIQUIDACIONTOMAEXPENSASCATEGORIA
        LIQUIDACIONUTILIZAGASTOSOPERATIVOS
        CARGOSINVERSIONISTASTIPOCOMPROBANTE
        TIPOTURNOPARARECEPCION
        TIPOTURNOPARASALIDA
        CARGOSMUESTRAEMBARCACIONENFACTURA
        RESERVABOTADOSOLOCONIDENTIFICACIONCREDENCIAL
        NUMEROEMPRESACREDICOOP
        CONTROLAVTOMATEMBARC
        CONTROLAVTOMATEMBARCET
        CONTROLAVTOCARNET
        PERMITEVTOCARNETTIMONEL
        CONTROLAVTOELEMENTOSSEG
        CONTROLAVTOPOLIZA
        CLIENTECONTROLACATEGORIAYDNI
        CLIENTEALTARECEPCIONUNPASO
        CUENTACORRIENTEEMBARCACION
        CUENTACORRIENTECAMA
        RETIROCONTROLADEUDACLIENTE
        RETIROCONTROLADEUDA
        ''' <summary>
        ''' SISENSINCROODOOTOKEN is 190 and SISENSINCROODOOBASEURL is 191. The CysabexSincroOdoo
        ''' pair below is 193 and 194; those are distinct names, not case variants.
        ''' </summary>
        SISENSINCROODOOTOKEN
        SISENSINCROODOOBASEURL
        DireccionEmpresa
        CysabexSincroOdooToken
        CysabexSincroOdooTokenBaseURL
        ''' <summary>
        ''' Last key, value 195, so a count taken over this enum's values gives 196.
        ''' </summary>
        RutaComprobantesElectronicos
    End Enum

#End Region

End Class
