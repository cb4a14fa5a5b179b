' Defines serializable entities for a boat record, a reduced boat record, a boat photo and a
' reception record that points to a full boat. All four classes derive from Entidad and keep each
' value in a private backing field behind a property. No setter validates anything, so any value
' is stored exactly as given, including Nothing, negative numbers and unset dates. Getters for
' nested objects and lists create an empty instance on first read when the field is Nothing, so
' callers can add to collections or read nested values without checking for Nothing first. Three
' of the classes also carry nested enums listing column or state names, and those enums take their
' integer values only from declaration order.
Imports System.Runtime.Serialization
Imports Brivitia.Entidades

''' <summary>
''' Marked both Serializable and DataContract. DataContractSerializer carries only members tagged
''' DataMember, while Serializable-based binary serialization copies every private field regardless
''' of attributes. Implementing IEmbarcacionConVencimientos exposes IdEmbarcacion publicly and the
''' vencimientos list only through that interface.
''' </summary>
<Serializable, DataContract()> _
Public Class Embarcacion
    Inherits Entidad
    Implements IEmbarcacionConVencimientos

#Region "Miembros"
    Private _idEmbarcacion As Int64
    Private _codigoEmbarcacion As Int64
    Private _nombreEmbarcacion As String
    ''' <summary>
    ''' Nested objects are held as references. The getters for this field and the next two replace
    ''' Nothing with a new empty instance, so these fields may be Nothing only until their first
    ''' read.
    ''' </summary>
    Private _CategoriaEmbarcacion As CategoriaEmbarcacion
    Private _matricula As String
    Private _MarcaEmbarcacion As MarcaEmbarcacion
    Private _ModeloEmbarcacion As ModeloEmbarcacion
    Private _color As String
    ''' <summary>
    ''' Measurements and surcharge amounts default to 0 when never set, and that cannot be told
    ''' apart from a value explicitly set to zero.
    ''' </summary>
    Private _eslora As Decimal
    Private _manga As Decimal
    Private _puntal As Decimal
    Private _importeAdicionalEslora As Decimal
    Private _importeAdicionalAlturaTotal As Decimal
    Private _numeroSerieCasco As String
    Private _anio As Int32
    Private _KilosEnSeco As Int32
    Private _observacion As String
    ''' <summary>
    ''' The DateTime fields default to DateTime.MinValue when never assigned. Unlike
    ''' PeriodoContratoDesde and PeriodoContratoHasta, they cannot express an absent date as
    ''' Nothing.
    ''' </summary>
    Private _fechaAlta As DateTime
    ''' <summary>
    ''' The explicit False initializers match the Boolean default, so a new instance starts with
    ''' Activo, EnMantenimiento and UtilizaCamaDeCortesia all False.
    ''' </summary>
    Private _activo As Boolean = False
    Private _idTimonel As Int32
    Private _enMantenimiento As Boolean = False
    Private _UtilizaCamaDeCortesia As Boolean = False
    ''' <summary>
    ''' Estado and Situacion are stored as free strings, not as the Estados or Situaciones enums
    ''' declared below, so nothing in this class restricts them to those names.
    ''' </summary>
    Private _estado As String
    Private _situacion As String

    ''' <summary>
    ''' The collection fields start as Nothing and are created lazily by their getters.
    ''' </summary>
    Private _fotos As List(Of EmbarcacionFoto)
    Private _motores As List(Of EmbarcacionMotor)
    Private _clientes As List(Of EmbarcacionCliente)
    Private _cama As Cama
    ''' <summary>
    ''' Each percentage or amount here is paired with Desde/Hasta integer fields. The class stores
    ''' all three independently and does not require Desde to be less than or equal to Hasta.
    ''' </summary>
    Private _PorcDescAlquiler As Decimal
    Private _PeriodoDesdeDescAlquiler As Integer
    Private _PeriodoHastaDescAlquiler As Integer
    Private _fechaRecepcion As DateTime
    Private _fechaRetiro As DateTime
    Private _alturaTotal As Decimal
    Private _PorcDescExpensas As Decimal
    Private _PeriodoDesdeDescExpensas As Integer
    Private _PeriodoHastaDescExpensas As Integer
    Private _ImporteAlquiler As Decimal
    Private _PeriodoDesdeImpAlquiler As Integer
    Private _PeriodoHastaImpAlquiler As Integer
    Private _PorcDescExtra As Decimal
    Private _PeriodoDesdeDescExtra As Integer
    Private _PeriodoHastaDescExtra As Integer
    Private _fechaVtoMatricTramite As DateTime
    Private _fechaVtoElemSeguridad As DateTime
    Private _FechaVtoPoliza As DateTime
    Private _datosSeguro As String
    Private _ImporteAsegurado As Decimal
    Private _IdMonedaImporteAsegurado As Int32
    Private _BotadoRestringidoPrefectura As Boolean
    ''' <summary>
    ''' This list is not created lazily, so it stays Nothing until something assigns it through the
    ''' interface property.
    ''' </summary>
    Private _Vencimientos As ListConBorrados(Of EmbarcacionVencimiento)
    Private _ValorTotalEnDolares As Decimal
    Private _PeriodoContrato As Boolean
    ''' <summary>
    ''' These dates are nullable, so Nothing marks an unset boundary, unlike the plain DateTime
    ''' fields above.
    ''' </summary>
    Private _PeriodoContratoDesde As Date?
    Private _PeriodoContratoHasta As Date?

    Private _TieneObservacionesTurno As Boolean
    Private _ObservacionesTurno As String
    Private _BloqueaTurno As Boolean

    ''' <summary>
    ''' The four insurance quote amounts and their currency id are stored separately.
    ''' CotizacionSeguroTotal is not computed from the other three values.
    ''' </summary>
    Private _CotizacionSeguroCasco As Decimal
    Private _CotizacionSeguroTotal As Decimal
    Private _CotizacionSeguroOtros As Decimal
    Private _CotizacionSeguroMotor As Decimal
    Private _IdMonedaCotizacionSeguro As Int32
#End Region

#Region "Propiedades"

    ''' <summary>
    ''' This property also satisfies IEmbarcacionConVencimientos.IdEmbarcacion, so reading it
    ''' through the class or through the interface returns the same field.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property IdEmbarcacion() As Int64 Implements IEmbarcacionConVencimientos.IdEmbarcacion
        Get
            Return _idEmbarcacion
        End Get
        Set(ByVal Value As Int64)
            _idEmbarcacion = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property CodigoEmbarcacion() As Int64
        Get
            Return _codigoEmbarcacion
        End Get
        Set(ByVal Value As Int64)
            _codigoEmbarcacion = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property NombreEmbarcacion() As String
        Get
            Return _nombreEmbarcacion
        End Get
        Set(ByVal Value As String)
            _nombreEmbarcacion = Value
        End Set
    End Property

    ''' <summary>
    ''' Never returns Nothing. On the first read after construction, or after Nothing was assigned,
    ''' it creates and keeps a new empty CategoriaEmbarcacion, and later reads return that same
    ''' instance. DataContractSerializer reads this getter when serializing, so an unset category is
    ''' written as an empty object rather than left out.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property CategoriaEmbarcacion() As CategoriaEmbarcacion
        Get
            If (_CategoriaEmbarcacion Is Nothing) Then _CategoriaEmbarcacion = New CategoriaEmbarcacion
            Return _CategoriaEmbarcacion
        End Get
        Set(ByVal Value As CategoriaEmbarcacion)
            _CategoriaEmbarcacion = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property Matricula() As String
        Get
            Return _matricula
        End Get
        Set(ByVal Value As String)
            _matricula = Value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same lazy creation as CategoriaEmbarcacion, so assigning Nothing only lasts until
    ''' the next read.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property MarcaEmbarcacion() As MarcaEmbarcacion
        Get
            If (_MarcaEmbarcacion Is Nothing) Then _MarcaEmbarcacion = New MarcaEmbarcacion
            Return _MarcaEmbarcacion
        End Get
        Set(ByVal Value As MarcaEmbarcacion)
            _MarcaEmbarcacion = Value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same lazy creation, so a ModeloEmbarcacion is always returned, even if it is empty.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property ModeloEmbarcacion() As ModeloEmbarcacion
        Get
            If (_ModeloEmbarcacion Is Nothing) Then _ModeloEmbarcacion = New ModeloEmbarcacion
            Return _ModeloEmbarcacion
        End Get
        Set(ByVal Value As ModeloEmbarcacion)
            _ModeloEmbarcacion = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property Color() As String
        Get
            Return _color
        End Get
        Set(ByVal Value As String)
            _color = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property Eslora() As Decimal
        Get
            Return _eslora
        End Get
        Set(ByVal Value As Decimal)
            _eslora = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property Manga() As Decimal
        Get
            Return _manga
        End Get
        Set(ByVal Value As Decimal)
            _manga = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property Puntal() As Decimal
        Get
            Return _puntal
        End Get
        Set(ByVal Value As Decimal)
            _puntal = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property ImporteAdicionalEslora() As Decimal
        Get
            Return _importeAdicionalEslora
        End Get
        Set(ByVal Value As Decimal)
            _importeAdicionalEslora = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property ImporteAdicionalAlturaTotal() As Decimal
        Get
            Return _importeAdicionalAlturaTotal
        End Get
        Set(ByVal Value As Decimal)
            _importeAdicionalAlturaTotal = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property NumeroSerieCasco() As String
        Get
            Return _numeroSerieCasco
        End Get
        Set(ByVal Value As String)
            _numeroSerieCasco = Value
        End Set
    End Property

    ''' <summary>
    ''' Anio is an Int32 that is 0 when never set. No range is enforced.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property Anio() As Int32
        Get
            Return _anio
        End Get
        Set(ByVal Value As Int32)
            _anio = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property KilosEnSeco() As Int32
        Get
            Return _KilosEnSeco
        End Get
        Set(ByVal Value As Int32)
            _KilosEnSeco = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property Observacion() As String
        Get
            Return _observacion
        End Get
        Set(ByVal Value As String)
            _observacion = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property FechaAlta() As DateTime
        Get
            Return _fechaAlta
        End Get
        Set(ByVal Value As DateTime)
            _fechaAlta = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property Activo() As Boolean
        Get
            Return _activo
        End Get
        Set(ByVal Value As Boolean)
            _activo = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property IdTimonel() As Int32
        Get
            Return _idTimonel
        End Get
        Set(ByVal Value As Int32)
            _idTimonel = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property EnMantenimiento() As Boolean
        Get
            Return _enMantenimiento
        End Get
        Set(ByVal Value As Boolean)
            _enMantenimiento = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property UtilizaCamaDeCortesia() As Boolean
        Get
            Return _UtilizaCamaDeCortesia
        End Get
        Set(ByVal Value As Boolean)
            _UtilizaCamaDeCortesia = Value
        End Set
    End Property


    ''' <summary>
    ''' Holds a string. To compare it against the Estados enum, use the member name; for example,
    ''' Estados.BOTADO.ToString() gives "BOTADO".
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property Estado() As String
        Get
            Return _estado
        End Get
        Set(ByVal Value As String)
            _estado = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property Situacion() As String
        Get
            Return _situacion
        End Get
        Set(ByVal Value As String)
            _situacion = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live list, not a copy, so Add or Remove on the result changes this boat's photos
    ''' directly. Assigning Nothing makes the next read start a fresh empty list.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property Fotos() As List(Of EmbarcacionFoto)
        Get
            If (_fotos Is Nothing) Then _fotos = New List(Of EmbarcacionFoto)
            Return _fotos
        End Get
        Set(ByVal Value As List(Of EmbarcacionFoto))
            _fotos = Value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same lazy, shared-list behaviour as Fotos, so motors added to the returned list
    ''' belong to this instance.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property Motores() As List(Of EmbarcacionMotor)
        Get
            If (_motores Is Nothing) Then _motores = New List(Of EmbarcacionMotor)
            Return _motores
        End Get
        Set(ByVal Value As List(Of EmbarcacionMotor))
            _motores = Value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same lazy, shared-list behaviour as Fotos. Assigning another list makes the two
    ''' objects share it, because the reference is kept rather than copied.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property Clientes() As List(Of EmbarcacionCliente)
        Get
            If (_clientes Is Nothing) Then _clientes = New List(Of EmbarcacionCliente)
            Return _clientes
        End Get
        Set(ByVal Value As List(Of EmbarcacionCliente))
            _clientes = Value
        End Set
    End Property

    ''' <summary>
    ''' Lazily creates an empty Cama, so code reading the bed's values on a boat without one gets
    ''' the defaults of a new Cama instead of an error.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property Cama() As Cama
        Get
            If (_cama Is Nothing) Then _cama = New Cama
            Return _cama
        End Get
        Set(ByVal Value As Cama)
            _cama = Value
        End Set
    End Property

    ''' <summary>
    ''' Only the percentage is stored. This class applies no discount itself and does not relate it
    ''' to the Desde/Hasta range.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property PorcDescAlquiler() As Decimal
        Get
            Return _PorcDescAlquiler
        End Get
        Set(ByVal value As Decimal)
            _PorcDescAlquiler = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property PeriodoDesdeDescAlquiler() As Integer
        Get
            Return _PeriodoDesdeDescAlquiler
        End Get
        Set(ByVal value As Integer)
            _PeriodoDesdeDescAlquiler = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property PeriodoHastaDescAlquiler() As Integer
        Get
            Return _PeriodoHastaDescAlquiler
        End Get
        Set(ByVal value As Integer)
            _PeriodoHastaDescAlquiler = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property FechaRecepcion() As DateTime
        Get
            Return _fechaRecepcion
        End Get
        Set(ByVal Value As DateTime)
            _fechaRecepcion = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property FechaRetiro() As DateTime
        Get
            Return _fechaRetiro
        End Get
        Set(ByVal Value As DateTime)
            _fechaRetiro = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property AlturaTotal() As Decimal
        Get
            Return _alturaTotal
        End Get
        Set(ByVal Value As Decimal)
            _alturaTotal = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property PorcDescExpensas() As Decimal
        Get
            Return _PorcDescExpensas
        End Get
        Set(ByVal value As Decimal)
            _PorcDescExpensas = value
        End Set
    End Property


    <Runtime.Serialization.DataMember()> _
    Public Property PeriodoDesdeDescExpensas() As Integer
        Get
            Return _PeriodoDesdeDescExpensas
        End Get
        Set(ByVal value As Integer)
            _PeriodoDesdeDescExpensas = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property PeriodoHastaDescExpensas() As Integer
        Get
            Return _PeriodoHastaDescExpensas
        End Get
        Set(ByVal value As Integer)
            _PeriodoHastaDescExpensas = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property ImporteAlquiler() As Decimal
        Get
            Return _ImporteAlquiler
        End Get
        Set(ByVal value As Decimal)
            _ImporteAlquiler = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property PeriodoDesdeImpAlquiler() As Integer
        Get
            Return _PeriodoDesdeImpAlquiler
        End Get
        Set(ByVal value As Integer)
            _PeriodoDesdeImpAlquiler = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property PeriodoHastaImpAlquiler() As Integer
        Get
            Return _PeriodoHastaImpAlquiler
        End Get
        Set(ByVal value As Integer)
            _PeriodoHastaImpAlquiler = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property PorcDescExtra() As Decimal
        Get
            Return _PorcDescExtra
        End Get
        Set(ByVal value As Decimal)
            _PorcDescExtra = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property PeriodoDesdeDescExtra() As Integer
        Get
            Return _PeriodoDesdeDescExtra
        End Get
        Set(ByVal value As Integer)
            _PeriodoDesdeDescExtra = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property PeriodoHastaDescExtra() As Integer
        Get
            Return _PeriodoHastaDescExtra
        End Get
        Set(ByVal value As Integer)
            _PeriodoHastaDescExtra = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property FechaVtoMatricTramite() As DateTime
        Get
            Return _fechaVtoMatricTramite
        End Get
        Set(ByVal value As DateTime)
            _fechaVtoMatricTramite = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property FechaVtoElemSeguridad() As DateTime
        Get
            Return _fechaVtoElemSeguridad
        End Get
        Set(ByVal Value As DateTime)
            _fechaVtoElemSeguridad = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property FechaVtoPoliza() As DateTime
        Get
            Return _FechaVtoPoliza
        End Get
        Set(ByVal Value As DateTime)
            _FechaVtoPoliza = Value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property DatosSeguro() As String
        Get
            Return _datosSeguro
        End Get
        Set(ByVal value As String)
            _datosSeguro = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property ImporteAsegurado() As Decimal
        Get
            Return _ImporteAsegurado
        End Get
        Set(ByVal value As Decimal)
            _ImporteAsegurado = value
        End Set
    End Property

    ''' <summary>
    ''' Has no DataMember attribute, so DataContractSerializer leaves it out even though the
    ''' neighbouring insurance properties are included. Binary serialization still copies its field.
    ''' </summary>
    Public Property IdMonedaImporteAsegurado() As Int32
        Get
            Return _IdMonedaImporteAsegurado
        End Get
        Set(ByVal value As Int32)
            _IdMonedaImporteAsegurado = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property BotadoRestringidoPrefectura() As Boolean
        Get
            Return _BotadoRestringidoPrefectura
        End Get
        Set(ByVal value As Boolean)
            _BotadoRestringidoPrefectura = value
        End Set
    End Property

    ''' <summary>
    ''' Private, so it is reachable only by casting to IEmbarcacionConVencimientos and using
    ''' Vencimientos. It has no DataMember and no lazy creation, so after a data-contract round trip
    ''' it is Nothing and readers must check for that.
    ''' </summary>
    Private Property VencimientosEmbarcacion() As ListConBorrados(Of EmbarcacionVencimiento) Implements IEmbarcacionConVencimientos.Vencimientos
        Get
            Return _Vencimientos
        End Get
        Set(ByVal value As ListConBorrados(Of EmbarcacionVencimiento))
            _Vencimientos = value
        End Set
    End Property

    ''' <summary>
    ''' Neither this property nor any property after it in the class carries DataMember.
    ''' DataContractSerializer therefore omits them, and they arrive as 0, False or Nothing on the
    ''' receiving side, while binary serialization still carries their fields.
    ''' </summary>
    Public Property ValorTotalEnDolares() As Decimal
        Get
            Return _ValorTotalEnDolares
        End Get
        Set(ByVal value As Decimal)
            _ValorTotalEnDolares = value
        End Set
    End Property

    ''' <summary>
    ''' The flag is stored independently of PeriodoContratoDesde and PeriodoContratoHasta, so it can
    ''' be True while both dates are Nothing, or False while dates are set.
    ''' </summary>
    Public Property PeriodoContrato() As Boolean
        Get
            Return _PeriodoContrato
        End Get
        Set(ByVal value As Boolean)
            _PeriodoContrato = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing means no lower date is stored. Passing a plain Date widens it automatically into the
    ''' nullable.
    ''' </summary>
    Public Property PeriodoContratoDesde() As Date?
        Get
            Return _PeriodoContratoDesde
        End Get
        Set(ByVal value As Date?)
            _PeriodoContratoDesde = value
        End Set
    End Property
    Public Property PeriodoContratoHasta() As Date?
        Get
            Return _PeriodoContratoHasta
        End Get
        Set(ByVal value As Date?)
            _PeriodoContratoHasta = value
        End Set
    End Property

    Public Property TieneObservacionesTurno() As Boolean
        Get
            Return _TieneObservacionesTurno
        End Get
        Set(ByVal value As Boolean)
            _TieneObservacionesTurno = value
        End Set
    End Property

    Public Property ObservacionesTurno() As String
        Get
            Return _ObservacionesTurno
        End Get
        Set(ByVal value As String)
            _ObservacionesTurno = value
        End Set
    End Property

    Public Property BloqueaTurno() As Boolean
        Get
            Return _BloqueaTurno
        End Get
        Set(ByVal value As Boolean)
            _BloqueaTurno = value
        End Set
    End Property

    Public Property CotizacionSeguroCasco() As Decimal
        Get
            Return _CotizacionSeguroCasco
        End Get
        Set(ByVal value As Decimal)
            _CotizacionSeguroCasco = value
        End Set
    End Property

    Public Property CotizacionSeguroTotal() As Decimal
        Get
            Return _CotizacionSeguroTotal
        End Get
        Set(ByVal value As Decimal)
            _CotizacionSeguroTotal = value
        End Set
    End Property

    Public Property CotizacionSeguroOtros() As Decimal
        Get
            Return _CotizacionSeguroOtros
        End Get
        Set(ByVal value As Decimal)
            _CotizacionSeguroOtros = value
        End Set
    End Property

    Public Property CotizacionSeguroMotor() As Decimal
        Get
            Return _CotizacionSeguroMotor
        End Get
        Set(ByVal value As Decimal)
            _CotizacionSeguroMotor = value
        End Set
    End Property

    Public Property IdMonedaCotizacionSeguro() As Int32
        Get
            Return _IdMonedaCotizacionSeguro
        End Get
        Set(ByVal value As Int32)
            _IdMonedaCotizacionSeguro = value
        End Set
    End Property

    ''' <summary>
    ''' Members take implicit values from 0 upward in declaration order, so IdEmbarcacion is 0 and
    ''' IdCategoria comes last. Inserting or reordering members changes the number of every member
    ''' after that point. Nested objects appear flattened into Id/Nombre pairs, for example
    ''' IdCategoriaEmbarcacion and NombreCategoriaEmbarcacion.
    ''' </summary>
    Public Enum Columnas
        IdEmbarcacion
        CodigoEmbarcacion
        NombreEmbarcacion
        IdCategoriaEmbarcacion
        NombreCategoriaEmbarcacion
        Matricula
        IdMarcaEmbarcacion
        NombreMarcaEmbarcacion
        IdModeloEmbarcacion
        NombreModeloEmbarcacion
        Color
        Eslora
        Manga
        Puntal
        ImporteAdicionalEslora
        ImporteAdicionalAlturaTotal
        NumeroSerieCasco
        Anio
        KilosEnSeco
        Observacion
        FechaAlta
        Activo
        IdTimonel
        EnMantenimiento
        UtilizaCamaDeCortesia
        Estado
        Situacion
        ''' <summary>
        ''' IdCama and CodigoCama have no property of their own in Embarcacion. The closest values
        ''' are read from the nested Cama object.
        ''' </summary>
        IdCama
        CodigoCama
        PorcDescAlquiler
        PeriodoDesdeDescAlquiler
        PeriodoHastaDescAlquiler
        FechaRecepcion
        FechaRetiro
        AlturaTotal
        PorcDescExpensas
        PeriodoDesdeDescExpensas
        PeriodoHastaDescExpensas
        ImporteAlquiler
        PeriodoDesdeImpAlquiler
        PeriodoHastaImpAlquiler
        PorcDescExtra
        PeriodoDesdeDescExtra
        PeriodoHastaDescExtra
        FechaVtoMatricTramite
        ''' <summary>
        ''' From here, the enum order no longer follows the property declaration order. DatosSeguro
        ''' comes before FechaVtoElemSeguridad, so a member's number cannot be derived from its
        ''' property's position.
        ''' </summary>
        DatosSeguro
        FechaVtoElemSeguridad
        BotadoRestringidoPrefectura
        FechaVtoPoliza
        ImporteAsegurado
        ValorTotalEnDolares
        IdMonedaImporteAsegurado
        PeriodoContrato
        PeriodoContratoDesde
        PeriodoContratoHasta
        TieneObservacionesTurno
        ObservacionesTurno
        BloqueaTurno
        CotizacionSeguroCasco
        CotizacionSeguroMotor
        CotizacionSeguroOtros
        CotizacionSeguroTotal
        IdMonedaCotizacionSeguro
        ''' <summary>
        ''' No property of this name exists in the class. Because it sits last, it leaves every
        ''' earlier ordinal unchanged, and a new member added after it would likewise shift nothing.
        ''' </summary>
        IdCategoria
    End Enum

    ''' <summary>
    ''' The values follow declaration order: ALTA is 0, BOTADO is 3 and ACTIVO is 7. The enum is not
    ''' linked to the Estado property, which stores a string.
    ''' </summary>
    Public Enum Estados
        ALTA
        ENGUARDERIA
        RESERVADO
        BOTADO
        SALIDA
        INACTIVO
        APTO
        ACTIVO
    End Enum

    ''' <summary>
    ''' Shares ALTA, ENGUARDERIA and SALIDA with Estados, but the numbers diverge after ENGUARDERIA.
    ''' Situaciones.SALIDA is 2 while Estados.SALIDA is 4, so values should be compared across the
    ''' two enums by name, not by integer.
    ''' </summary>
    Public Enum Situaciones
        ALTA
        ENGUARDERIA
        SALIDA
        BAJA
    End Enum

#End Region
End Class

''' <summary>
''' Marked Serializable only, without DataContract, and carries just an identifier, a code and a
''' name. It holds no reference to an Embarcacion, so its values do not follow later changes to a
''' full record.
''' </summary>
<Serializable()> _
Public Class EmbarcacionLiviana
    Inherits Entidad

#Region "Constructores"

#End Region

#Region "Miembros"
    Private _IdEmbarcacion As Int64
    Private _CodigoEmbarcacion As Int64
    Private _NombreEmbarcacion As String

#End Region

#Region "Propiedades"

    Public Property IdEmbarcacion() As Int64
        Get
            Return _IdEmbarcacion
        End Get
        Set(ByVal value As Int64)
            _IdEmbarcacion = value
        End Set
    End Property

    Public Property CodigoEmbarcacion() As Int64
        Get
            Return _CodigoEmbarcacion
        End Get
        Set(ByVal value As Int64)
            _CodigoEmbarcacion = value
        End Set
    End Property

    Public Property NombreEmbarcacion() As String
        Get
            Return _NombreEmbarcacion
        End Get
        Set(ByVal value As String)
            _NombreEmbarcacion = value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Holds one image as raw bytes together with its id. The class stores no link to its boat, even
''' though its Columnas enum lists IdEmbarcacion.
''' </summary>
<Serializable(), DataContract()> _
Public Class EmbarcacionFoto
    Inherits Entidad
#Region "Constructores"

#End Region

#Region "Miembros"

    Private _idFoto As Int32
    Private _foto As Byte()

#End Region

#Region "Propiedades"

    <Runtime.Serialization.DataMember()> _
    Public Property IdFoto() As Int32
        Get
            Return _idFoto
        End Get
        Set(ByVal value As Int32)
            _idFoto = value
        End Set
    End Property

    ''' <summary>
    ''' The getter and setter pass the array reference, so writing into the returned array changes
    ''' the stored photo, and the caller's array is kept rather than copied. The value can be
    ''' Nothing, because this property has no lazy creation.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property Foto() As Byte()
        Get
            Return _foto
        End Get
        Set(ByVal value As Byte())
            _foto = value
        End Set
    End Property

#End Region


#Region "Enumeradores"
    ''' <summary>
    ''' IdEmbarcacion is 0, IdFoto is 1 and Foto is 2. The first of these has no property in
    ''' EmbarcacionFoto.
    ''' </summary>
    Public Enum Columnas
        IdEmbarcacion
        IdFoto
        Foto
    End Enum
#End Region
End Class

''' <summary>
''' Marked Serializable without DataContract. It references a full Embarcacion object rather than
''' storing only a boat id, so serializing a Recepcion also carries the whole boat graph reachable
''' from that reference.
''' </summary>
<Serializable()> _
Public Class Recepcion
    Inherits Entidad

#Region "Constructores"
#End Region

#Region "Miembros"
    Private _idRecepcion As Int64
    ''' <summary>
    ''' Holds the whole boat object. Setting it stores the reference, so later edits to that
    ''' Embarcacion are visible through this reception.
    ''' </summary>
    Private _embarcacion As Embarcacion
    Private _rayones As String
    Private _parabrisas As String
    Private _cortaCorriente As String
    Private _propela As String
    Private _botazos As String
    Private _lonas As String
    Private _otros As String
    Private _fecha As DateTime
    ''' <summary>
    ''' The user id is kept as a String, unlike the numeric Int64 identifiers used for the reception
    ''' and the client.
    ''' </summary>
    Private _idUsuario As String
    Private _idCliente As Int64

#End Region

#Region "Propiedades"
    Public Property IdRecepcion() As Int64
        Get
            Return _idRecepcion
        End Get
        Set(ByVal value As Int64)
            _idRecepcion = value
        End Set
    End Property

    ''' <summary>
    ''' Lazily creates an empty Embarcacion. A new Recepcion therefore reports
    ''' Embarcacion.IdEmbarcacion as 0 instead of failing when no boat has been assigned.
    ''' </summary>
    Public Property Embarcacion() As Embarcacion
        Get
            If (_embarcacion Is Nothing) Then _embarcacion = New Embarcacion
            Return _embarcacion
        End Get
        Set(ByVal value As Embarcacion)
            _embarcacion = value
        End Set
    End Property

    Public Property Rayones() As String
        Get
            Return _rayones
        End Get
        Set(ByVal value As String)
            _rayones = value
        End Set
    End Property

    Public Property Parabrisas() As String
        Get
            Return _parabrisas
        End Get
        Set(ByVal value As String)
            _parabrisas = value
        End Set
    End Property

    Public Property CortaCorriente() As String
        Get
            Return _cortaCorriente
        End Get
        Set(ByVal value As String)
            _cortaCorriente = value
        End Set
    End Property

    Public Property Propela() As String
        Get
            Return _propela
        End Get
        Set(ByVal value As String)
            _propela = value
        End Set
    End Property

    Public Property Botazos() As String
        Get
            Return _botazos
        End Get
        Set(ByVal value As String)
            _botazos = value
        End Set
    End Property

    Public Property Lonas() As String
        Get
            Return _lonas
        End Get
        Set(ByVal value As String)
            _lonas = value
        End Set
    End Property

    Public Property Otros() As String
        Get
            Return _otros
        End Get
        Set(ByVal value As String)
            _otros = value
        End Set
    End Property

    ''' <summary>
    ''' Fecha is a DateTime that defaults to DateTime.MinValue when never set. This class keeps no
    ''' separate time field.
    ''' </summary>
    Public Property Fecha() As DateTime
        Get
            Return _fecha
        End Get
        Set(ByVal value As DateTime)
            _fecha = value
        End Set
    End Property

    Public Property IdUsuario() As String
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As String)
            _idUsuario = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property IdCliente() As Int64
        Get
            Return _idCliente
        End Get
        Set(ByVal Value As Int64)
            _idCliente = Value
        End Set
    End Property

    ''' <summary>
    ''' Values follow declaration order from IdRecepcion at 0. IdEmbarcacion and the entries from
    ''' Numero through Observaciones have no property in Recepcion; for IdEmbarcacion, the nearest
    ''' value is Embarcacion.IdEmbarcacion.
    ''' </summary>
    Public Enum Columnas
        IdRecepcion
        IdEmbarcacion
        Rayones
        Parabrisas
        CortaCorriente
        Propela
        Botazos
        Lonas
        Otros
        Fecha
        IdUsuario
        IdCliente
        Numero
        Hora
        IdDeposito
        CantAmarraMetros
        NroParteProA
        MesesCorrespondeProA
        ImporteProA
        Observaciones
    End Enum

#End Region

End Class
