' Forms the abstract base for fiscal printer drivers. It holds the protocol constants and code
' tables, the per-model command methods that subclasses must supply, and the serial send and
' receive loop behind them. CrearInstancia picks the subclass for a model, and Comenzar opens the
' port. Enviar then takes each packet: it clears leftover input and the previous response, writes
' the packet and, in synchronous mode, calls Recibir. Recibir polls the port until a reply
' validates against the stored request or the timer runs out. The port, timer, logger and last
' request and response are instance state shared by these steps, and Dispose releases the port and
' timer.
Imports System.IO.Ports
Imports LibreriaFiscalV2.FiscalUDFs

Partial Public MustInherit Class ControladorFiscal
    Implements IDisposable

#Region "Constantes"

    ''' <summary>
    ''' ASCII control characters of the link. Recibir reacts to NAK, ACK, DC2 and DC4 as they
    ''' arrive, and Reset and Recibir send ACK back when the ACK protocol is selected.
    ''' </summary>
    Public Const F_ACK As Char = ChrW(6)
    Public Const F_DC1 As Char = ChrW(17)
    Public Const F_DC2 As Char = ChrW(18)
    Public Const F_DC3 As Char = ChrW(19)
    Public Const F_DC4 As Char = ChrW(20)
    Public Const F_DEL As Char = ChrW(127)
    Public Const F_ENQ As Char = ChrW(5)
    Public Const F_EOT As Char = ChrW(4)
    Public Const F_ESC As Char = ChrW(27)
    Public Const F_ETX As Char = ChrW(3)
    Public Const F_NAK As Char = ChrW(21)
    Public Const F_SEP As Char = ChrW(28)
    Public Const F_STX As Char = ChrW(2)
    ''' <summary>
    ''' Upper bound of the packet sequence number; NextSequence wraps to F_SEQUENCE_MIN once the
    ''' counter reaches this value.
    ''' </summary>
    Public Const F_SEQUENCE_MAX As Integer = 120
    ''' <summary>
    ''' Lower bound and starting value of the sequence counter, so the first NextSequence read in
    ''' AMBAS mode returns 33.
    ''' </summary>
    Public Const F_SEQUENCE_MIN As Integer = 32
    Public Const F_LEN_CRC As Integer = 4

#End Region

#Region "Enumeraciones"

    ''' <summary>
    ''' Command codes handed to CrearPaquete and PaqueteFiscal. A VB enum may give several names the
    ''' same value (IMPRIMIR_ITEM_FISCAL_X and DATOS_COMPRADOR are both &amp;H62), and ToString on
    ''' such a value can yield either name.
    ''' </summary>
    Public Enum ComandosFiscales
        ABRIR_COMPROBANTE_FISCAL = &H40
        IMPRIMIR_TEXTO_FISCAL = &H41
        IMPRIMIR_ITEM_FISCAL = &H42
        SUBTOTAL = &H43
        IMPRIMIR_PAGO = &H44
        CERRAR_COMPROBANTE_FISCAL = &H45
        ABRIR_COMPROBANTE_FISCAL_X = &H60
        IMPRIMIR_ITEM_FISCAL_X = &H62
        SUBTOTAL_X = &H63
        IMPRIMIR_PAGO_X = &H64
        CERRAR_COMPROBANTE_FISCAL_X = &H65
        ABRIR_COMPROBANTE_NO_FISCAL = &H48
        ABRIR_COMPROBANTE_NO_FISCAL_SLIP = &H47
        IMPRIMIR_TEXTO_NO_FISCAL = &H49
        CERRAR_COMPROBANTE_NO_FISCAL = &H4A
        CIERRE_DE_JORNADA_FISCAL = &H39
        ABRIR_GAVETA = &H7B
        DATOS_COMPRADOR = &H62
        ESTABLECER_FECHA_HORA = &H58
        OBTENER_FECHA_HORA = &H59
        ESTABLECER_ENCABEZADO_PIE = &H5D
        OBTENER_ENCABEZADO_PIE = &H5E
        SOLICITAR_ESTADO = &H2A
        SOLICITAR_ESTADO_INTERMEDIO = &HA1
        ABRIR_DNFH = &H80
        CERRAR_DNFH = &H81
        ESTABLECER_NUMERO_EMBARQUE = &H93
        OBTENER_NUMERO_EMBARQUE = &H94
        OBTENER_NUMERO_VERSION_FISCAL = &H7F
        ESTABLECER_VELOCIDAD_COMUNICACION = &HA0
        ESTABLECER_CONFIGURACION_GENERAL = &H95
        OBTENER_CONFIGURACION_GENERAL = &H96
        ESTABLECER_CONFIGURACION_DE_UNO = 100
        ESTABLECER_CONFIGURACION_EN_BLOQUE = 101
        OBTENER_CONFIGURACION_EN_BLOQUE = 102
        OBTENER_DATOS_INICIALIZACION = 115
        CAMBIAR_RESPONSABILIDAD_IVA = 99
        CAMBIAR_NUMERO_IB = 110
        ESTABLECER_NOMBRE_FANTASIA = 95
        OBTENER_NOMBRE_FANTASIA = 146
        ESTABLECER_LOGO = 144
        RESETEAR_LOGO = 145
        OBTENER_CAPACIDAD_RESTANTE = 55
        INFORME_FISCAL_POR_FECHA = 58
        INFORME_FISCAL_POR_NUMERO = 59
        INFORME_DIARIO = 60
        IMFORME_MEMORIA_DE_TRABAJO = 103
        OBTENER_PRIMER_DATO_DE_IVA = 112
        OBTENER_SIGUIENTE_DATO_DE_IVA = 113
        CANCELAR_DOCUMENTO = 152
        REIMPRIMIR_ULTIMO_COMPROBANTE = 153
        ESTABLECER_CODIGO_DE_BARRA = 90
        AVANZAR_PAPEL_TICKET = 80
        AVANZAR_PAPEL_AUDITORIA = 81
        AVANZAR_PAPEL_TICKET_Y_AUDITORIA = 82
        DESCUENTO_ULTIMO_ITEM = 85
        DESCUENTO_GENERAL = 84
        EJECUTAR_SALTO_Y_TRANSPORTE = 92

        ' F 2 G
        F2G_ABRIR_COMPROBANTE = &H40
        ''' <summary>
        ''' The F2G codes from here on share this enum with the older commands; several, such as
        ''' &amp;H707 or &amp;HE01, exceed 255 and so do not fit in a single byte.
        ''' </summary>
        F2G_CANCELAR_COMPROBANTE = &H98
        F2G_CERRAR_COMPROBANTE = &H45
        F2G_INFORME_DIARIO = &H39
        F2G_IMPRIMIR_TEXTO_GENERICO = &H49
        F2G_CARGAR_COMPROBANTE_ASOCIADO = &H93
        F2G_DESCUENTO_ULTIMO_ITEM = &H55
        F2G_ANTICIPO_BONIFICACION_ENVASES = &H6D
        F2G_SOLICITAR_ESTADO = &H0
        F2G_ABRIR_GAVETA = &H707
        F2G_CONFIGURAR_FECHA_HORA = &H501
        F2G_LEER_FECHA_HORA = &H502
        F2G_LEER_INFO_CF = &H20A
        F2G_ABRIR_DOCUMENTO_NO_FISCAL = &HE01
        F2G_IMPRIMIR_TEXTO_NO_FISCAL = &HE02
        F2G_CERRAR_DOCUMENTO_NO_FISCAL = &HE06

        ' FLAGS PARA USO INTERNO DE LA LIBRERIA
        F2G_TICKET = 10
        F2G_TICKET_FACTURA = 11
        F2G_TICKET_NC = 11
        F2G_DOC_GENERICO = 14
        F2G_DNFH = 16
        F2G_JORNADA_FISCAL = 8

    End Enum

    ''' <summary>
    ''' Indexes passed to PaqueteFiscal.EstadoFiscal. HuboErrorFiscal tests seven of them; the rest
    ''' are only readable by callers through Respuesta.
    ''' </summary>
    Public Enum EstadosFiscales
        ERROR_CHEQUEO_MEMORIA = 0
        ERROR_MEMORIA_TRABAJO = 1
        BATERIA_BAJA = 2
        COMANDO_DESCONOCIDO = 3
        CAMPO_INVALIDO = 4
        COMANDO_INVALIDO_PARA_ESTADO_ACTUAL = 5
        DESBORDE_DE_TOTALES = 6
        MEMORIA_LLENA = 7
        MEMORIA_BAJA = 8
        TERMINA_CERTIFICADA = 9
        TERMINAL_FISCALIZADA = 10
        FECHA_INVALIDA = 11
        DOCUMENTO_FISCAL_ABIERTO = 12
        DOCUMENTO_ABIERTO = 13
        CONTROLADOR_BLOQUEADO = 14
        CERTIFICADOS_INVALIDOS = 15
    End Enum

    ''' <summary>
    ''' These values are the indexes passed to PaqueteFiscal.EstadoImpresor. Positions 0 and 1
    ''' carry the paper sensors that the 2G models report (low paper, audit tape paper); positions
    ''' 9 to 13 have no name here.
    ''' </summary>
    Public Enum EstadosImpresor
        PAPEL_BAJO = 0
        PAPEL_CINTA_AUDITORIA = 1
        ERROR_IMPRESORA = 2
        IMPRESORA_OFFLINE = 3
        SIN_PAPEL_AUDITORIA = 4
        SIN_PAPEL_TICKET = 5
        BUFFER_LLENO = 6
        BUFFER_VACIO = 7
        TAPA_ABIERTA = 8
        CAJON_DINERO_CERRADO = 14
    End Enum

    ''' <summary>
    ''' Paper state kept in m_estadoPapel: Reset puts it back to NORMAL before each exchange and
    ''' Recibir moves it to POCO_PAPEL when a DC4 arrives.
    ''' </summary>
    Public Enum EstadosPapel
        SIN_PAPEL
        POCO_PAPEL
        NORMAL
    End Enum

    ''' <summary>
    ''' Numeric return codes of the 2G models. NINGUNO (-1) stands for no code, and the others fall
    ''' in bands of 256 (1 to 3, 257 to 268, 513 to 537, 769 to 781, then 2050 and above).
    ''' </summary>
    Public Enum F2G_CodigosRetorno
        NINGUNO = -1
        RESULTADO_EXITOSO = 0
        ERROR_INTERNO = 1
        ERROR_INICIALIZACION_EQUIPO = 2
        ERROR_PROCESO_INTERNO = 3
        COMANDO_INVALIDO_PARA_ESTADO_ACTUAL = 257
        COMANDO_INVALIDO_PARA_DOCUMENTO_ACTUAL = 258
        COMANDO_SOLO_ACEPTADO_EN_MODO_TECNICO = 259
        COMANDO_SOLO_ACEPTADO_SIN_JUMPER_SERVICIO = 260
        COMANDO_SOLO_ACEPTADO_CON_JUMPER_SERVICIO = 261
        COMANDO_SOLO_ACEPTADO_SIN_JUMPER_USO_INTERNO = 262
        COMANDO_SOLO_ACEPTADO_CON_JUMPER_USO_INTERNO = 263
        SUB_ESTADO_INVALUDO = 264
        LIMITE_INTERVENCIONES_TECNICAS_ALCANZADO = 265
        SECUENCIA_DE_DESCARGA_INVALIDA = 268
        FRAME_NO_TIENE_LARGO_MINIMO_ACEPTADO = 513
        COMANDO_INVALIDO = 514
        CAMPOS_EN_EXCESO = 515
        CAMPOS_EN_DEFECTO = 516
        CAMPOS_NO_OPCIONAL = 517
        CAMPO_ALFANUMERICO_INVALIDO = 518
        CAMPO_ALFABETICO_INVALIDO = 519
        CAMPO_NUMERICO_INVALIDO = 520
        CAMPO_BINARIO_INVALIDO = 521
        CAMPO_IMPRIMIBLE_INVALIDO = 522
        CAMPO_HEXADECIMAL_INVALIDO = 523
        CAMPO_FECHA_INVALIDO = 524
        CAMPO_HORA_INVALIDO = 525
        CAMPO_FISCAL_RICH_TEXT_INVALIDO = 526
        CAMPO_FISCAL_BOOLEANO_INVALIDO = 527
        LARGO_DEL_CAMPO_INVALIDO = 528
        EXTENSION_DEL_COMANDO_INVALIDA = 529
        CODIGO_DE_BARRA_NO_PERMITIDO = 530
        ATRIBUTOS_DE_IMPRESION_NO_PERMITIDOS = 531
        ATRIBUTOS_DE_IMPRESION_INVALIDO = 532
        CODIGO_DE_BARRA_MAL_DEFINIDO = 533
        COMBINACION_PALABRA_TOTAL_INVALIDA = 534
        UNO_DE_LOS_CAMPOS_ES_OPCIONAL = 537
        ERROR_DESCARGA_REPORTE_EVENTOS = 592
        SECUENCIA_DESCARGA_REPORTE_INVALIDA = 593
        ERROR_DE_HARDWARE = 769
        IMPRESORA_FUERA_OFFLINE = 770
        ERROR_DE_IMPRESION = 771
        PROBLEMA_DE_PAPEL_ESTACIONES = 772
        POCO_PAPEL_DISPONIBLE = 773
        ERROR_CARGA_EXPULSION_DE_PAPEL = 774
        CARACTERISTICA_NO_SOPORTADA = 775
        ERROR_DE_DISPLAY = 776
        SECUENCIA_SCAN_INVALIDA = 777
        AREA_DE_RECORTE_INVALIDA = 778
        SCANNER_NO_PREPARADO = 779
        RESOLUCION_LOGOTIPO_INVALIDA = 780
        NO_SE_PUEDE_IMPRIMIR_EN_ESTACION_TERMICA = 781
        CIERRE_Z_REQUERIDO = 2050
        SE_REQUIERE_JORNADA_FISCAL_ABIERTA = 2052
        ITEM_NO_ENCONTRADO = 2311
    End Enum

    ''' <summary>
    ''' Numeric document type codes of the 2G models, the type taken by the F2G_Comprobantes
    ''' overloads of CargarComprobanteAsociado.
    ''' </summary>
    Public Enum F2G_Comprobantes
        NO_DOCUMENTO = 0
        FACTURA_A = 1
        NOTA_DE_DEBITO_A = 2
        NOTA_DE_CREDITO_A = 3
        RECIBO_A = 4
        FACTURA_B = 6
        NOTA_DE_DEBITO_B = 7
        NOTA_DE_CREDITO_B = 8
        RECIBO_B = 9
        FACTURA_C = 11
        NOTA_DE_DEBITO_C = 12
        NOTA_DE_CREDITO_C = 13
        RECIBO_C = 15
        FACTURA_M = 51
        NOTA_DE_DEBITO_M = 52
        NOTA_DE_CREDITO_M = 53
        RECIBO_M = 54
        INFORME_DIARIO_DE_CIERRE = 80
        TICKET_FACTURA_A = 81
        TICKET_FACTURA_B = 82
        TICKET = 83
        REMITO_R = 91
        TICKET_NOTA_DE_CREDITO = 110
        TICKET_FACTURA_C = 111
        TICKET_NOTA_DE_CREDITO_A = 112
        TICKET_NOTA_DE_CREDITO_B = 113
        TICKET_NOTA_DE_CREDITO_C = 114
        TICKET_NOTA_DE_DEBITO_A = 115
        TICKET_NOTA_DE_DEBITO_B = 116
        TICKET_NOTA_DE_DEBITO_C = 117
        TICKET_FACTURA_M = 118
        TICKET_NOTA_DE_DEBITO_M = 120
        TICKET_NOTA_DE_CREDITO_M = 119
        REMITO_X = 901
        RECIBO_X = 902
        PRESUPUESTO_X = 903
        INFORME_DE_AUDITORIA = 904
        COMPROBANTE_DE_DONACION = 907
        COMPROBANTE_GENERICO = 910
        MENSAJE_DEL_CF = 923
        EST_VENTA_HORARIA_Y_RUBRO = 937
        DETALLE_DE_VENTAS = 940
        CAMBIO_FECHA_HORA = 951
        CAMBIO_CATEGORIA_IVA = 952
        CAMBIO_INGRESOS_BRUTOS = 953
        PRUEBA_DE_PERIFERICOS = 954
    End Enum

    ''' <summary>
    ''' Keys of the LastPluSold dictionary, one per attribute of the last item sold; the values are
    ''' stored as Object, so readers must cast them.
    ''' </summary>
    Public Enum LastPLU
        Descriptor
        Cantidad
        Monto
        IVA
        ImpuestosInternos
    End Enum

    ''' <summary>
    ''' Model selector read by CrearInstancia. Each value maps to one driver subclass, and some
    ''' subclasses serve two models.
    ''' </summary>
    Public Enum ModelosFiscales
        EPSON_220 = 0
        EPSON_950 = 1
        EPSON_2002 = 2
        EPSON_LX300 = 3
        EPSON_TM900AF = 4
        HASAR_441 = 5
        HASAR_715 = 6
        HASAR_715_VER1 = 7
        HASAR_330 = 8
        HASAR_250_2G = 9
    End Enum

    ''' <summary>
    ''' Payment medium codes for the ImprimirPago overload that takes a MediosDePago.
    ''' </summary>
    Public Enum MediosDePago
        Cheque = 3
        CuentaCorriente = 6
        Efectivo = 8
        TarjetaCredito = 20
        TarjetaDebito = 21
    End Enum

    ''' <summary>
    ''' Parity rule applied by NextSequence: AMBAS keeps every number, IMPAR bumps even numbers up
    ''' to the next odd one, PAR bumps odd numbers up to the next even one.
    ''' </summary>
    Public Enum ModosSecuencia
        AMBAS = 0
        IMPAR = 1
        PAR = 2
    End Enum

    ''' <summary>
    ''' Enviar only waits for the reply itself in SINCRONO mode; in the other modes it returns
    ''' Nothing and the reply must be read by a later Recibir call.
    ''' </summary>
    Public Enum ModosTrabajoLibreria
        ASINCRONO
        POR_EVENTOS
        SINCRONO
    End Enum

    ''' <summary>
    ''' ACK makes Recibir acknowledge each valid reply and Reset acknowledge pending input; DTR
    ''' turns on DtrEnable in Comenzar; BASE does neither.
    ''' </summary>
    Public Enum ProtocolosComunicacion
        ACK
        BASE
        DTR
    End Enum

    ''' <summary>
    ''' Status request kinds sent as character codes, except NORMAL_2G, which is the numeric value
    ''' 1. The parameterless SolicitarEstado overload sends NORMAL.
    ''' </summary>
    Public Enum SolicitudesDeEstado
        NORMAL = AscW("N")
        CONTROLADOR_FISCAL = AscW("P")
        CONTRIBUYENTE = AscW("C")
        NUMERADORES = AscW("A")
        DOCUMENTO_EN_CURSO = AscW("D")
        PREFERENCIAS_SISTEMA = AscW("S")
        NORMAL_2G = 1
    End Enum

    ''' <summary>
    ''' Buyer document types sent as single character codes through DatosCliente.
    ''' </summary>
    Public Enum TiposDeDocumento
        TIPO_CI = AscW("4")
        TIPO_CUIL = AscW("L")
        TIPO_CUIT = AscW("C")
        TIPO_DNI = AscW("2")
        TIPO_LC = AscW("1")
        TIPO_LE = AscW("0")
        TIPO_NINGUNO = AscW(" ")
        TIPO_PASAPORTE = AscW("3")
    End Enum

    ''' <summary>
    ''' VAT responsibility categories sent as single character codes, used both for the buyer in
    ''' DatosCliente and for the issuer in TipoResponsabilidadEmisor.
    ''' </summary>
    Public Enum TiposDeResponsabilidades
        BIENES_DE_USO = AscW("B")
        CONSUMIDOR_FINAL = AscW("C")
        EVENTUAL = AscW("V")
        EVENTUAL_SOCIAL = AscW("W")
        MONOTRIBUTO = AscW("M")
        MONOTRIBUTO_SOCIAL = AscW("S")
        NO_CATEGORIZADO = AscW("T")
        NO_RESPONSABLE = AscW("A")
        RESPONSABLE_EXENTO = AscW("E")
        RESPONSABLE_INSCRIPTO = AscW("I")
        RESPONSABLE_NO_INSCRIPTO = AscW("N")
    End Enum

    ''' <summary>
    ''' Unit of measure for ImprimirItem; the five-argument overload fills in UNIDAD.
    ''' </summary>
    Public Enum UnidadesDeMedida
        KILOGRAMO = 1
        METRO = 2
        METRO_CUADRADO = 3
        LITRO = 5
        UNIDAD = 7
    End Enum

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Backing store for LastPluSold, created on first access so readers never see Nothing.
    ''' </summary>
    Private m_lastPLU As Dictionary(Of LastPLU, Object)
    Friend ReadOnly Property LastPluSold() As Dictionary(Of LastPLU, Object)
        Get
            If m_lastPLU Is Nothing Then
                m_lastPLU = New Dictionary(Of LastPLU, Object)
            End If
            Return m_lastPLU
        End Get
    End Property

    ''' <summary>
    ''' Serial port wrapper, created lazily by Port and released in Dispose; declared WithEvents so
    ''' handlers can subscribe to its events.
    ''' </summary>
    Private WithEvents m_fiscalPort As FiscalPort
    ''' <summary>
    ''' Reply timeout timer, created lazily by Timer with an interval of 1000 and reset at the start
    ''' of each Recibir.
    ''' </summary>
    Private m_fiscalTimer As FiscalTimer
    ''' <summary>
    ''' Text form of the last validated response, written by Recibir with the current
    ''' SecuenciaEscape setting.
    ''' </summary>
    Protected m_answer As String = String.Empty
    Protected m_estadoPapel As EstadosPapel = EstadosPapel.NORMAL
    ''' <summary>
    ''' Last sequence number handed out; every read of NextSequence advances it.
    ''' </summary>
    Protected m_sequence As Integer = F_SEQUENCE_MIN

    Private m_enteFiscal As EnteFiscal = Nothing
    Friend Property EnteFiscal() As EnteFiscal
        Get
            Return m_enteFiscal
        End Get
        Set(ByVal value As EnteFiscal)
            m_enteFiscal = value
        End Set
    End Property

    ''' <summary>
    ''' Passed to PaqueteFiscal.ToString when sending, logging and storing m_answer, so it decides
    ''' how packets are rendered on the wire.
    ''' </summary>
    Private m_escapeSequence As Boolean = False

    Private m_modelo As ModelosFiscales
    Private m_modoTrabajo As ModosTrabajoLibreria = ModosTrabajoLibreria.SINCRONO
    Private m_protocoloComunicacion As ProtocolosComunicacion = ProtocolosComunicacion.BASE
    Private m_sequenceMode As ModosSecuencia = ModosSecuencia.AMBAS

    ''' <summary>
    ''' Packet most recently sent by Enviar; Recibir passes it to ValidateAnswer and
    ''' MakeFiscalResponse so the reply is matched to this request.
    ''' </summary>
    Protected m_request As PaqueteFiscal
    ''' <summary>
    ''' Reply to the last request; Reset sets it to Nothing before each send, so a non-Nothing value
    ''' always belongs to the current exchange.
    ''' </summary>
    Protected m_response As PaqueteFiscal

    Private m_tipoResponsabilidadEmisor As TiposDeResponsabilidades = TiposDeResponsabilidades.RESPONSABLE_INSCRIPTO

    Private m_precioBase As Boolean

    ''' <summary>
    ''' Current fiscal document kind, TICKET_C until a caller sets DocumentoFiscal.
    ''' </summary>
    Private m_documentoFiscal As DocumentosFiscales = DocumentosFiscales.TICKET_C

    Private m_logger As FiscalLogger = Nothing

    Public MustOverride Function AbrirGaveta() As PaqueteFiscal
    Public Overridable Function DatosCliente(ByVal Nombre As String, ByVal NumeroDocumento As String,
                                              ByVal TipoDocumento As TiposDeDocumento,
                                              ByVal ResponsabilidadIVA As TiposDeResponsabilidades) As PaqueteFiscal
        ' Convenience overload that forwards with an empty address to the abstract five-argument
        ' form.
        Return DatosCliente(Nombre, NumeroDocumento, TipoDocumento, ResponsabilidadIVA, String.Empty)
    End Function
    Public MustOverride Function DatosCliente(ByVal Nombre As String, ByVal NumeroDocumento As String,
                                              ByVal TipoDocumento As TiposDeDocumento,
                                              ByVal ResponsabilidadIVA As TiposDeResponsabilidades, ByVal Direccion As String) As PaqueteFiscal
    Public MustOverride Function ReporteX() As PaqueteFiscal
    Public MustOverride Function ReporteZ() As PaqueteFiscal
    Public Overridable Function SolicitarEstado() As PaqueteFiscal
        ' Defaults the request kind to NORMAL.
        Return SolicitarEstado(SolicitudesDeEstado.NORMAL)
    End Function
    Public MustOverride Function SolicitarEstado(ByVal Tipo As SolicitudesDeEstado) As PaqueteFiscal
    Public MustOverride Function AbrirComprobanteNoFiscal() As PaqueteFiscal
    Public MustOverride Function ImprimirTextoNoFiscal(ByVal Texto As String) As PaqueteFiscal
    Public MustOverride Function CerrarComprobanteNoFiscal() As PaqueteFiscal
    Public MustOverride Function AbrirComprobanteFiscal(ByVal Tipo As DocumentosFiscales) As PaqueteFiscal
    Public MustOverride Function ImprimirTextoFiscal(ByVal Texto As String) As PaqueteFiscal
    Public Overridable Function ImprimirItem(ByVal Descripcion As String, ByVal Cantidad As Double,
                                              ByVal Monto As Double, ByVal IVA As Double, ByVal ImpuestosInternos As Double) As PaqueteFiscal
        ' Forwards to the seven-argument ImprimirItem with an empty code and UNIDAD as unit. That
        ' overload throws NotImplementedException in this base class, so this call works only on
        ' subclasses that override it.
        Return ImprimirItem(String.Empty, Descripcion, Cantidad, UnidadesDeMedida.UNIDAD, Monto, IVA, ImpuestosInternos)
    End Function
    Public Overridable Function Subtotal() As PaqueteFiscal
        ' Defaults to a subtotal that is printed.
        Return Subtotal(True)
    End Function
    Public MustOverride Function Subtotal(ByVal Imprime As Boolean) As PaqueteFiscal
    Public Overridable Function ImprimirPago(ByVal Descripcion As String, ByVal Monto As Double) As PaqueteFiscal
        ' Forwards with an empty additional description.
        Return ImprimirPago(Descripcion, Monto, String.Empty)
    End Function
    Public MustOverride Function ImprimirPago(ByVal Descripcion As String, ByVal Monto As Double, ByVal DescripcionAdicional As String) As PaqueteFiscal
    Public MustOverride Function CerrarComprobanteFiscal() As PaqueteFiscal
    Public MustOverride Function EstablecerNumeroEmbarque(ByVal Numero As String) As PaqueteFiscal
    Public MustOverride Function ObtenerNumeroEmbarque(ByVal Linea As Integer) As PaqueteFiscal
    Public MustOverride Function AbrirComprobanteNoFiscalHomologado(ByVal Tipo As DocumentosNoFiscalesHomologados) As PaqueteFiscal
    Public MustOverride Function CerrarComprobanteNoFiscalHomologado() As PaqueteFiscal
    Public MustOverride Function ReporteZPorNumeros(ByVal ZetaInicial As Long, ByVal ZetaFinal As Long, ByVal DatosGlobales As Boolean) As PaqueteFiscal
    Public MustOverride Function DebeRealizarTransporte() As Boolean
    Public MustOverride Function RealizarTransporte() As PaqueteFiscal

    ''' <summary>
    ''' Fiscal document kinds as character codes. Several pairs share a code, such as FACTURA_A and
    ''' TICKET_FACTURA_A ('A'), so the enum value alone does not tell them apart.
    ''' </summary>
    Public Enum DocumentosFiscales
        NOTA_DEBITO_A = AscW("D")
        NOTA_DEBITO_B = AscW("E")
        RECIBO_A = AscW("a")
        RECIBO_B = AscW("b")
        TICKET = AscW("S")
        TICKET_C = AscW("T")
        TICKET_FACTURA_A = AscW("A")
        TICKET_FACTURA_B = AscW("B")
        TICKET_NOTA_DEBITO_A = AscW("2")
        TICKET_NOTA_DEBITO_B = AscW("3")
        FACTURA_A = AscW("A")
        FACTURA_B = AscW("B")
        NOTA_CREDITO_A = AscW("d")
        NOTA_CREDITO_BC = AscW("e")
    End Enum

    ''' <summary>
    ''' Non-fiscal homologated document kinds; the credit note and ticket credit note names share
    ''' the codes 'R' and 'S'.
    ''' </summary>
    Public Enum DocumentosNoFiscalesHomologados
        NOTA_CREDITO_A = AscW("R")
        NOTA_CREDITO_BC = AscW("S")
        TICKET_NOTA_CREDITO_A = AscW("R")
        TICKET_NOTA_CREDITO_BC = AscW("S")
    End Enum

    ''' <summary>
    ''' Set by Dispose(Boolean) so that the release work runs at most once.
    ''' </summary>
    Private m_disposedValue As Boolean ' To detect redundant calls

    Public Property SecuenciaEscape() As Boolean
        Get
            Return m_escapeSequence
        End Get
        Set(ByVal value As Boolean)
            m_escapeSequence = value
        End Set
    End Property

    Friend Property DocumentoFiscal() As DocumentosFiscales
        Get
            Return m_documentoFiscal
        End Get
        Set(ByVal value As DocumentosFiscales)
            m_documentoFiscal = value
        End Set
    End Property

    Public ReadOnly Property EstadoPapel() As EstadosPapel
        Get
            Return m_estadoPapel
        End Get
    End Property

    ''' <summary>
    ''' True when the last response has any of seven fiscal error bits set, tested one by one
    ''' through Select Case True. With no response yet, or after Reset, it returns False, so a
    ''' caller cannot tell "no reply" from "no error" by this property alone.
    ''' </summary>
    Public Overridable ReadOnly Property HuboErrorFiscal() As Boolean
        Get
            Dim l_Resultado As Boolean = True
            If m_response IsNot Nothing Then
                ' Select Case True matches the first listed expression that evaluates to True; if
                ' none does, Case Else clears the result that was preset to True.
                Select Case True
                    Case m_response.EstadoFiscal(EstadosFiscales.CAMPO_INVALIDO),
                         m_response.EstadoFiscal(EstadosFiscales.COMANDO_DESCONOCIDO),
                         m_response.EstadoFiscal(EstadosFiscales.COMANDO_INVALIDO_PARA_ESTADO_ACTUAL),
                         m_response.EstadoFiscal(EstadosFiscales.DESBORDE_DE_TOTALES),
                         m_response.EstadoFiscal(EstadosFiscales.ERROR_CHEQUEO_MEMORIA),
                         m_response.EstadoFiscal(EstadosFiscales.ERROR_MEMORIA_TRABAJO),
                         m_response.EstadoFiscal(EstadosFiscales.FECHA_INVALIDA)
                    Case Else
                        l_Resultado = False
                End Select
            Else
                l_Resultado = False
            End If
            Return l_Resultado
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as HuboErrorFiscal over six printer status bits: buffer full, printer error,
    ''' offline, no audit paper, no ticket paper and cover open. Low paper and the drawer bit are
    ''' not counted as errors.
    ''' </summary>
    Public Overridable ReadOnly Property HuboErrorImpresor() As Boolean
        Get
            Dim l_Resultado As Boolean = True
            If m_response IsNot Nothing Then
                Select Case True
                    Case m_response.EstadoImpresor(EstadosImpresor.BUFFER_LLENO),
                         m_response.EstadoImpresor(EstadosImpresor.ERROR_IMPRESORA),
                         m_response.EstadoImpresor(EstadosImpresor.IMPRESORA_OFFLINE),
                         m_response.EstadoImpresor(EstadosImpresor.SIN_PAPEL_AUDITORIA),
                         m_response.EstadoImpresor(EstadosImpresor.SIN_PAPEL_TICKET),
                         m_response.EstadoImpresor(EstadosImpresor.TAPA_ABIERTA)
                    Case Else
                        l_Resultado = False
                End Select
            Else
                l_Resultado = False
            End If
            Return l_Resultado
        End Get
    End Property

    ''' <summary>
    ''' Created on first use, so the port object exists before Comenzar opens it.
    ''' </summary>
    Friend ReadOnly Property Port() As FiscalPort
        Get
            If m_fiscalPort Is Nothing Then
                m_fiscalPort = New FiscalPort()
            End If
            Return m_fiscalPort
        End Get
    End Property

    ''' <summary>
    ''' Created on first use with the parameterless constructor; the LoggerEnabled setters replace
    ''' it.
    ''' </summary>
    Public ReadOnly Property Logger() As FiscalLogger
        Get
            If m_logger Is Nothing Then
                m_logger = New FiscalLogger()
            End If
            Return m_logger
        End Get
    End Property

    ''' <summary>
    ''' Setting this delegates to the indexed LoggerEnabled with an empty file argument, which
    ''' replaces the current logger.
    ''' </summary>
    Public Property LoggerEnabled() As Boolean
        Get
            Return Logger.Enabled
        End Get
        Set(ByVal value As Boolean)
            LoggerEnabled("") = value
        End Set
    End Property

    ''' <summary>
    ''' The getter ignores File and reports the current logger. The setter disables any existing
    ''' logger and then builds a new FiscalLogger for File, so every set discards the previous
    ''' logger instance rather than toggling it.
    ''' </summary>
    Public Property LoggerEnabled(ByVal File As String) As Boolean
        Get
            Return Logger.Enabled
        End Get
        Set(ByVal value As Boolean)
            If m_logger IsNot Nothing Then
                m_logger.Enabled = False
            End If
            m_logger = New FiscalLogger(File)
            m_logger.Enabled = value
        End Set
    End Property

    Public Property Modelo() As ModelosFiscales
        Get
            Return m_modelo
        End Get
        Set(ByVal value As ModelosFiscales)
            m_modelo = value
        End Set
    End Property

    Friend Property ModoSecuencia() As ModosSecuencia
        Get
            Return m_sequenceMode
        End Get
        Set(ByVal value As ModosSecuencia)
            m_sequenceMode = value
        End Set
    End Property

    Public Property ModoTrabajoLibreria() As ModosTrabajoLibreria
        Get
            Return m_modoTrabajo
        End Get
        Set(ByVal value As ModosTrabajoLibreria)
            m_modoTrabajo = value
        End Set
    End Property

    ''' <summary>
    ''' Each read mutates m_sequence, so reading it twice consumes two numbers. Example in PAR mode:
    ''' from 32 it steps to 33, is odd and bumps to 34. From 119 it steps to 120, which is even and
    ''' returned. The next read sees 120 at or above the maximum and wraps to 32, which PAR keeps.
    ''' </summary>
    Friend Overridable ReadOnly Property NextSequence() As Integer
        Get
            If m_sequence >= F_SEQUENCE_MAX Then
                m_sequence = F_SEQUENCE_MIN
            Else
                m_sequence += 1
            End If
            Select Case ModoSecuencia
                Case ModosSecuencia.AMBAS
                Case ModosSecuencia.IMPAR
                    ' IIf returns Object, hence the CInt; an even value gets +1 to become odd.
                    m_sequence = CInt(m_sequence + IIf(m_sequence Mod 2 = 0, 1, 0))
                Case ModosSecuencia.PAR
                    ' An odd value gets +1 to become even; an even value is kept.
                    m_sequence = CInt(m_sequence + IIf(m_sequence Mod 2 = 0, 0, 1))
            End Select
            Return m_sequence
        End Get
    End Property

    Friend Property PrecioBase() As Boolean
        Get
            Return m_precioBase
        End Get
        Set(ByVal value As Boolean)
            m_precioBase = value
        End Set
    End Property

    Friend Property ProtocoloComunicacion() As ProtocolosComunicacion
        Get
            Return m_protocoloComunicacion
        End Get
        Set(ByVal value As ProtocolosComunicacion)
            m_protocoloComunicacion = value
        End Set
    End Property

    ''' <summary>
    ''' Friend and public views of the same fields: Request returns the last packet sent, while
    ''' Response and Respuesta both return m_response.
    ''' </summary>
    Friend ReadOnly Property Request() As PaqueteFiscal
        Get
            Return m_request
        End Get
    End Property

    Friend ReadOnly Property Response() As PaqueteFiscal
        Get
            Return m_response
        End Get
    End Property

    Public ReadOnly Property Respuesta() As PaqueteFiscal
        Get
            Return m_response
        End Get
    End Property

    ''' <summary>
    ''' Lazily created with 1000 as its interval; Timeout reads and writes this same Interval, so
    ''' setting Timeout forces the timer into existence.
    ''' </summary>
    Friend ReadOnly Property Timer() As FiscalTimer
        Get
            If m_fiscalTimer Is Nothing Then
                m_fiscalTimer = New FiscalTimer(1000)
            End If
            Return m_fiscalTimer
        End Get
    End Property

    Public Property TipoResponsabilidadEmisor() As TiposDeResponsabilidades
        Get
            Return m_tipoResponsabilidadEmisor
        End Get
        Set(ByVal value As TiposDeResponsabilidades)
            m_tipoResponsabilidadEmisor = value
        End Set
    End Property

    Public Property Timeout() As Double
        Get
            Return Timer.Interval
        End Get
        Set(ByVal value As Double)
            Timer.Interval = value
        End Set
    End Property

#End Region

#Region "Métodos Públicos"

    ''' <summary>
    ''' Factory that maps a model to its driver subclass. An undefined value, such as an integer
    ''' cast to ModelosFiscales, throws ExcepcionFiscal before the Select. Every current member has
    ''' a case, so Case Else is reached only by a member added without one.
    ''' </summary>
    Public Shared Function CrearInstancia(ByVal Modelo As ModelosFiscales) As ControladorFiscal
        If Not [Enum].IsDefined(GetType(ModelosFiscales), Modelo) Then
            Throw New ExcepcionFiscal("Modelo: " & Modelo.ToString() & "NO DEFINIDO!")
        End If
        Select Case Modelo
            Case ModelosFiscales.EPSON_220, ModelosFiscales.EPSON_950
                Return New ControladorFiscalEpson(Modelo)
            Case ModelosFiscales.EPSON_2002
                Return New ControladorFiscalEpsonPrev(Modelo)
            Case ModelosFiscales.EPSON_LX300
                Return New ControladorFiscalEpsonLX300(Modelo)
            Case ModelosFiscales.EPSON_TM900AF
                Return New ControladorFiscalEpsonTM900AF_2G(Modelo)
            Case ModelosFiscales.HASAR_250_2G
                Return New ControladorFiscalHasar250F_2G(Modelo)
            Case ModelosFiscales.HASAR_330
                Return New ControladorFiscalHasar330F(Modelo)
            Case ModelosFiscales.HASAR_441, ModelosFiscales.HASAR_715
                Return New ControladorFiscalHasar(Modelo)
            Case ModelosFiscales.HASAR_715_VER1
                Return New ControladorFiscalHasar715v1(Modelo)
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Port is the COM number, so 3 opens "COM3". Any open port is closed first, so Comenzar can be
    ''' called again to switch ports or speed. DtrEnable is set after Open from the current
    ''' ProtocoloComunicacion, so that property must be set before this call to take effect.
    ''' Failures are rethrown as ExcepcionFiscal with the original as inner exception.
    ''' </summary>
    Public Overridable Sub Comenzar(ByVal Port As Integer, ByVal Velocidad As Integer, ByVal ModoTrabajo As ModosTrabajoLibreria)
        Try
            With Me.Port
                If .IsOpen Then
                    .Close()
                End If
                .PortName = "COM" & Port.ToString()
                .BaudRate = Velocidad
                ' Velocidad is cast to FiscalPort.BaudRates.
                .Open(.PortName, CType(.BaudRate, FiscalPort.BaudRates))
                .DtrEnable = (ProtocoloComunicacion = ProtocolosComunicacion.DTR)
            End With
            ModoTrabajoLibreria = ModoTrabajo
        Catch ex As Exception
            Throw New ExcepcionFiscal(ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reset runs first so stale bytes and the old response cannot be taken as the reply to this
    ''' command. The request is stored before sending because Recibir validates against it. In
    ''' SINCRONO mode the reply, or the exception from Recibir, comes back here; otherwise Nothing
    ''' is returned and the caller must collect the reply later.
    ''' </summary>
    Public Overridable Function Enviar(ByVal Comando As PaqueteFiscal) As PaqueteFiscal
        Reset()
        m_request = Comando
        Logger.writeLine("HOST   - " & Format(Now, "") & " : " & Comando.ToString(SecuenciaEscape))
        Port.Send(Comando.ToString(SecuenciaEscape))
        If ModoTrabajoLibreria = ModosTrabajoLibreria.SINCRONO Then
            Return Recibir()
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Thin factories over the PaqueteFiscal constructors; the sequence number is supplied by the
    ''' caller, typically from NextSequence.
    ''' </summary>
    Public Function CrearPaquete(ByVal Comando As ComandosFiscales, ByVal Secuencia As Integer) As PaqueteFiscal
        Return New PaqueteFiscal(Comando, Secuencia)
    End Function

    Public Function CrearPaquete(ByVal Comando As ComandosFiscales, ByVal Secuencia As Integer, ByVal ParamArray Campos() As Object) As PaqueteFiscal
        Return New PaqueteFiscal(Comando, Secuencia, Campos)
    End Function

    ''' <summary>
    ''' Clears pending input and the last response, then closes the port and stops the timer;
    ''' Comenzar can reopen afterwards.
    ''' </summary>
    Public Overridable Sub Finalizar()
        Reset()
        Port.Close()
        Timer.Stop()
    End Sub

    ''' <summary>
    ''' Reads one character at a time while the timer runs and reacts by kind. NAK throws at once.
    ''' ACK empties the buffer only under the ACK protocol. DC2 restarts both timer and buffer, so
    ''' the printer can extend the wait. DC4 marks low paper. Any other character is appended and
    ''' the buffer is re-checked against the request after each character.
    ''' </summary>
    Public Overridable Function Recibir() As PaqueteFiscal
        Dim l_Buffer As String = String.Empty
        Dim l_Caracter As String = String.Empty
        Timer.Reset()
        ' Busy-polls CharsToRead; the only exits are a validated reply, an exception, or the timer
        ' running out.
        Do While Not Timer.IsExausted
            If Port.CharsToRead > 0 Then
                l_Caracter = Port.Read(1)
                Select Case True
                    Case l_Caracter = F_NAK
                        Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.COMANDO_DESCONOCIDO)
                    Case l_Caracter = F_ACK
                        If ProtocoloComunicacion = ProtocolosComunicacion.ACK Then
                            l_Buffer = String.Empty
                        End If
                    Case l_Caracter = F_DC2
                        Timer.Reset()
                        l_Buffer = String.Empty
                    Case l_Caracter = F_DC4
                        m_estadoPapel = EstadosPapel.POCO_PAPEL
                    Case Else
                        l_Buffer &= l_Caracter
                        ' ValidateAnswer is asked after every appended character, so a reply is
                        ' accepted as soon as it becomes valid; the parsed packet is then built
                        ' from FiscalUDFs.Answer rather than from l_Buffer.
                        If FiscalUDFs.ValidateAnswer(l_Buffer, Request) Then
                            m_response = FiscalUDFs.MakeFiscalResponse(FiscalUDFs.Answer, Request)
                            m_answer = m_response.ToString(SecuenciaEscape)
                            If ProtocoloComunicacion = ProtocolosComunicacion.ACK Then
                                ' Under the ACK protocol the printer gets its acknowledgement only
                                ' after the reply has been parsed and stored.
                                Port.Send(F_ACK)
                            End If
                            Exit Do
                        End If
                End Select
            End If
        Loop
        ' Respuesta reads m_response, which Reset cleared in Enviar, so Nothing here means no
        ' valid reply arrived in this call; a timed-out wait becomes SIN_CONTACTO_CON_EL_PRINTER.
        If Respuesta Is Nothing Then
            If Timer.IsExausted Then
                Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.SIN_CONTACTO_CON_EL_PRINTER)
            End If
            Return Nothing
        End If
        Logger.writeLine("FISCAL - " & Format(Now, "") & " : " & Respuesta.ToString(SecuenciaEscape))
        Return m_response
    End Function

    ''' <summary>
    ''' Drops any unread input and the last response and returns the paper state to NORMAL. Under
    ''' the ACK protocol pending input is acknowledged before the buffers are cleared.
    ''' </summary>
    Public Sub Reset()
        If ProtocoloComunicacion = ProtocolosComunicacion.ACK Then
            If Port.CharsToRead > 0 Then
                Port.Send(F_ACK)
                Port.ClearBuffers()
            End If
        ElseIf Port.CharsToRead > 0 Then
            Port.ClearBuffers()
        End If
        m_estadoPapel = EstadosPapel.NORMAL
        m_response = Nothing
    End Sub

    ''' <summary>
    ''' Standard dispose pattern: managed cleanup through Dispose(True), and the finalizer is
    ''' suppressed since nothing is left for it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Computes K = 1 / (1 + internal tax / base price). Example: base 100 and tax 25 give 0.25,
    ''' then 1 / 1.25 = 0.8. With Double math a zero base price yields K = 0 for a positive tax and
    ''' NaN when both are zero.
    ''' </summary>
    Public Function GenerarCoeficienteK(ByVal PrecioBase As Double, ByVal MontoImpuestoInterno As Double) As Double
        Dim l_ImpInternos As Double = MontoImpuestoInterno / PrecioBase
        l_ImpInternos = 1 / (1 + l_ImpInternos)
        Return l_ImpInternos
    End Function

    ''' <summary>
    ''' The ImprimirItem, ImprimirPago, CargarComprobanteAsociado, DescuentoUltimoItem,
    ''' DescuentoGeneral and CerrarComprobanteFiscal overloads below throw NotImplementedException
    ''' here. Subclasses override only the signatures their model supports, and calling any other
    ''' one fails at run time.
    ''' </summary>
    Public Overridable Function ImprimirItem(ByVal Descripcion As String, _
                                             ByVal Cantidad As Double, _
                                             ByVal Monto As Double) _
                                             As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function ImprimirItem(ByVal Descripcion As String, _
                                             ByVal Cantidad As Double, _
                                             ByVal Monto As Double, _
                                             ByVal IVA As Double) _
                                             As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function ImprimirItem(ByVal Codigo As String, _
                                             ByVal Descripcion As String, _
                                             ByVal Cantidad As Double, _
                                             ByVal Medida As UnidadesDeMedida, _
                                             ByVal Monto As Double, _
                                             ByVal IVA As Double) _
                                             As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function ImprimirItem(ByVal Codigo As String, _
                                             ByVal Descripcion As String, _
                                             ByVal Cantidad As Double, _
                                             ByVal Medida As UnidadesDeMedida, _
                                             ByVal Monto As Double, _
                                             ByVal IVA As Double, _
                                             ByVal ImpuestosInternos As Double) _
                                             As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function ImprimirPago(ByVal Medio As MediosDePago, ByVal Descripcion As String, _
                                             ByVal Monto As Double, ByVal DescripcionAdicional As String) As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function CargarComprobanteAsociado(ByVal Tipo As Integer, _
                                                          ByVal PuntoDeVenta As Integer, _
                                                          ByVal Numero As Integer) _
                                                          As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function CargarComprobanteAsociado(ByVal Tipo As F2G_Comprobantes, _
                                                          ByVal PuntoDeVenta As Integer, _
                                                          ByVal Numero As Integer) _
                                                          As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function CargarComprobanteAsociado(ByVal Linea As Integer, _
                                                          ByVal Tipo As F2G_Comprobantes, _
                                                          ByVal PuntoDeVenta As Integer, _
                                                          ByVal Numero As Integer) _
                                                          As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    ''' <summary>
    ''' Unlike the overloads around it, this returns Nothing instead of throwing, so a caller on a
    ''' model without cancellation gets no packet and no exception.
    ''' </summary>
    Public Overridable Function CancelacionGeneral() As PaqueteFiscal

        Return Nothing

    End Function

    Public Overridable Function DescuentoUltimoItem(ByVal Descripcion As String, ByVal Monto As Double) _
                                                   As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function DescuentoUltimoItem(ByVal Descripcion As String, ByVal Monto As Double, _
                                                    ByVal IVA As Double) As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function DescuentoUltimoItem(ByVal Descripcion As String, ByVal Monto As Double, _
                                                    ByVal IVA As Double, ByVal ImpuestoInterno As Double) As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function DescuentoUltimoItem(ByVal Codigo As String, _
                                                    ByVal Descripcion As String, ByVal Monto As Double, _
                                                    ByVal IVA As Double, ByVal ImpuestoInterno As Double) As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function DescuentoGeneral(ByVal Descripcion As String, ByVal Monto As Double) As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function CerrarComprobanteFiscal(ByVal Copias As Integer) As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

    Public Overridable Function CerrarComprobanteFiscal(ByVal Copias As Integer, ByVal Email As String) As PaqueteFiscal

        Throw New System.NotImplementedException

    End Function

#End Region

#Region "Constructor"

    Public Sub New()
    End Sub

#End Region

#Region "Métodos Protegidos"

    ''' <summary>
    ''' Closes the port if open, stops the timer and drops the references, all only when called with
    ''' disposing True. m_disposedValue is set in either case, so a later call does nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.m_disposedValue Then
            If disposing Then
                If Not Me.m_fiscalPort Is Nothing Then
                    If Me.m_fiscalPort.IsOpen Then
                        Me.m_fiscalPort.Close()
                    End If
                    Me.m_fiscalPort = Nothing
                End If
                If Not Me.m_fiscalTimer Is Nothing Then
                    Me.m_fiscalTimer.Stop()
                    Me.m_fiscalTimer = Nothing
                End If
                Me.m_enteFiscal = Nothing
                Me.m_request = Nothing
                Me.m_response = Nothing
            End If
        End If
        Me.m_disposedValue = True
    End Sub

#End Region

End Class
